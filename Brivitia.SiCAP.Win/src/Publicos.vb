' Provides Windows Forms helpers for the SiCAP application: it prints expense statements, sets up
' the columns of Buscador search grids, fills combo and list boxes from rules-layer collections,
' and exposes configuration values as typed properties. ImprimirExpensa copies the caller's tables
' into one DataSet under fixed names and splits the concepts into two tables, keeping each rubro
' together. It also sums the amounts, picks the report file from a receipt-type record and opens a
' modeless VisorReportes. The grid and combo helpers are instance methods with no shared state, so
' callers need a Publicos instance. Most settings are shared properties that read a key from
' ParametrosCache.Instancia or a new Brivitia.Reglas.Parametros and parse it with a default; only
' HuellasModo catches a bad value.
Imports Brivitia.Controles
Imports System.Windows.Forms
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Reglas
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.SiCAP.Reglas
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Reporting.WinForms

Namespace Brivitia.SiCAP.Win
    ''' <summary>
    ''' Mixes instance members (report, grid, combo helpers, a few setting functions) with shared
    ''' read-only settings; the class has no fields, so every member works only from its arguments
    ''' and the parameter stores.
    ''' </summary>
    Public Class Publicos
        ''' <summary>
        ''' Builds the report data and opens the viewer without blocking; the input tables are not
        ''' modified, since every one is copied before being renamed or added.
        ''' </summary>
        Public Sub ImprimirExpensa(ByVal dtExpensas As DataTable, _
                                  ByVal dtConceptos As DataTable, _
                                  ByVal dtAdicionales As DataTable, _
                                  ByVal dtVoucher As DataTable, _
                                  ByVal dtInfracciones As DataTable, _
                                  ByVal periodoLiquidacion As String)

            ' Each input goes in as a copy: a DataTable can belong to only one DataSet, and the
            ' DataSet needs distinct TableNames, so renaming the caller's own tables here would
            ' fail or leak into the caller.
            Dim dsExpensas As New DataSet()
            Dim dtExpensa, dtConc, dtAdic, dtTotalGeneralConceptos As DataTable

            dtExpensa = dtExpensas.Copy
            dtExpensa.TableName = "SistemaDataSet_Expensas"
            dsExpensas.Tables.Add(dtExpensa)

            Dim dtConceptos1, dtConceptos2 As DataTable
            ' Clone copies only the schema, so both halves start empty with the same columns as
            ' dtConceptos.
            dtConceptos1 = dtConceptos.Clone
            dtConceptos2 = dtConceptos.Clone
            ' Decimal.ToInt32 truncates, so the half point for 7 rows is 3 (from 3.5) and for 6
            ' rows is 3; with no rows it is 0 and the loop below never runs.
            Dim mitad As Integer = Decimal.ToInt32(Decimal.Divide(dtConceptos.Rows.Count, 2))
            Dim cont As Integer = 0
            Dim dr As DataRow
            Dim tot As Decimal = 0
            Dim printOne As Boolean = True
            Dim current_rubro As Integer = 0
            Dim current_rubro_nombre As String = String.Empty
            ' Rows fill the first table until the index has passed mitad and the rubro changes;
            ' from then on printOne stays False, so each later row goes to the second table.
            ' Example: 7 rows with rubros 1,1,2,2,2,3,3 and mitad 3 give rows 0–4 to the first
            ' table (row 4 still matches rubro 2) and rows 5–6 to the second.
            For Each dc As DataRow In dtConceptos.Rows
                ' The rubro test only keeps rows together when dtConceptos arrives ordered by
                ' IdRubroConcepto; Integer.Parse throws FormatException on a non-numeric or DBNull
                ' value (its ToString is empty).
                If mitad < cont AndAlso Integer.Parse(dc("IdRubroConcepto").ToString) <> current_rubro Then
                    printOne = False
                End If
                If printOne Then
                    dr = dtConceptos1.NewRow
                    ' Copying values through ItemArray is needed because a DataRow already owned
                    ' by dtConceptos cannot be added to another table.
                    dr.ItemArray = dc.ItemArray
                    dtConceptos1.Rows.Add(dr)
                Else
                    dr = dtConceptos2.NewRow
                    dr.ItemArray = dc.ItemArray
                    dtConceptos2.Rows.Add(dr)
                End If
                cont += 1
                current_rubro = Integer.Parse(dc("IdRubroConcepto").ToString)
                current_rubro_nombre = dc("Rubro").ToString
                ' The total covers every concept row, both halves included; Decimal.Parse uses the
                ' current culture and throws on an empty or DBNull amount.
                tot += Decimal.Parse(dc("Importe").ToString)

            Next
            dtConc = dtConceptos1.Copy
            dtConc.TableName = "SistemaDataSet_Conceptos"
            dsExpensas.Tables.Add(dtConc)

            ' Holds the second half of the concepts, not a totals row; the overall total travels
            ' as the TotalGeneralConceptos parameter instead.
            dtTotalGeneralConceptos = dtConceptos2.Copy
            dtTotalGeneralConceptos.TableName = "SistemaDataSet_Conceptos1"
            dsExpensas.Tables.Add(dtTotalGeneralConceptos)

            dtAdic = dtAdicionales.Copy
            dtAdic.TableName = "SistemaDataSet_Adicionales"
            dsExpensas.Tables.Add(dtAdic)

            Dim dtVouch As DataTable = dtVoucher.Copy
            dtVouch.TableName = "SistemaDataSet_Voucher"
            dsExpensas.Tables.Add(dtVouch)

            ' The additionals are copied three times under three names so each section of the
            ' report gets its own table; the same DataTable instance cannot be added to the
            ' DataSet twice.
            Dim dtAdicTalonCobrador As DataTable = dtAdicionales.Copy
            dtAdicTalonCobrador.TableName = "SistemaDataSet_AdicionalesTalonCobrador"
            dsExpensas.Tables.Add(dtAdicTalonCobrador)

            Dim dtAdicTalonEmpresa As DataTable = dtAdicionales.Copy
            dtAdicTalonEmpresa.TableName = "SistemaDataSet_AdicionalesTalonEmpresa"
            dsExpensas.Tables.Add(dtAdicTalonEmpresa)

            Dim dtInf As DataTable = dtInfracciones.Copy
            dtInf.TableName = "SistemaDataSet_Infracciones"
            dsExpensas.Tables.Add(dtInf)

            Dim listaParametros As New List(Of ReportParameter)
            ' NombreEmpresa is filled from NombreFantasia, not from the NombreEmpresa property
            ' below.
            listaParametros.Add(New ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreFantasia))
            listaParametros.Add(New ReportParameter("PeriodoLiquidacion", periodoLiquidacion))
            ' The "##0.00" format gives two decimals with no group separator, e.g. 1234.5 becomes
            ' "1234.50"; the decimal mark comes from the current culture.
            listaParametros.Add(New ReportParameter("TotalGeneralConceptos", tot.ToString("##0.00")))
            ' Reads the phone of the signed-in user's branch, so Usuario.Actual and its Sucursal
            ' must be set before printing.
            listaParametros.Add(New ReportParameter("Telefonos", Brivitia.Entidades.Usuario.Actual.Sucursal.Telefono))

            Dim l As New TiposComprobantesLetras
            ' The EXPENSA/X receipt-type record decides the layout: an empty ArchivoAImprimir
            ' keeps the built-in embedded report name; otherwise that name is used as an embedded
            ' resource or, when not embedded, as a path under the relative Reportes folder.
            Dim tc As TipoComprobanteLetra = l.GetUno("EXPENSA", "X")
            Dim rdlcAmostrar As String = "Brivitia.SiCAP.Win.Expensas.rdlc"
            If tc.ArchivoAImprimir <> String.Empty Then
                rdlcAmostrar = tc.ArchivoAImprimir
                If Not tc.ArchivoAImprimirEmbebido Then
                    rdlcAmostrar = "Reportes\" + tc.ArchivoAImprimir
                End If
            End If

            ' The tables are passed individually as well as living in dsExpensas, and their order
            ' in this argument list is what VisorReportes receives.
            Dim vp = New VisorReportes(rdlcAmostrar, _
                                        dtExpensa, _
                                        dtConc, _
                                        dtAdic, _
                                        dtTotalGeneralConceptos, _
                                        dtVouch, _
                                        dtAdicTalonCobrador, _
                                        dtAdicTalonEmpresa, _
                                        dtInf, _
                                        listaParametros, _
                                        True)

            vp.Text = "Imprimir Expensas"
            ' Show is modeless, so this method returns while the viewer is still open.
            vp.Show()
        End Sub

        ''' <summary>
        ''' These three shared properties read straight through to the rules-layer values of the
        ''' same names.
        ''' </summary>
        Public Shared ReadOnly Property NombreEmpresa() As String
            Get
                Return Brivitia.Reglas.Publicos.NombreEmpresa
            End Get
        End Property
        Public Shared ReadOnly Property CategoriaFiscalEmpresa() As Short
            Get
                Return Brivitia.Reglas.Publicos.CategoriaFiscalEmpresa
            End Get
        End Property
        Public Shared ReadOnly Property TipoDocumentoProveedor() As String
            Get
                Return Brivitia.Reglas.Publicos.TipoDocumentoProveedor
            End Get
        End Property

        ''' <summary>
        ''' Titles, widths and alignments are parallel arrays by column position: position 2
        ''' (IdTipoInfraccion) gets width 0, matching its listing among the hidden columns.
        ''' </summary>
        Public Sub PreparaGrillaInfracciones(ByVal buscador As Buscador)
            With buscador
                .ColumnasTitulos = New String() {"Codigo", "Nombre", "IdTipoInfraccion", "Tipo Infraccion", "Valor"}
                .ColumnasOcultas = New String() {"IdTipoInfraccion", "Activo"}
                .ColumnasAncho = New Integer() {50, 250, 0, 200, 70}
                .ColumnasAlineacion = New DataGridViewContentAlignment() {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, _
                                                                          DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight}

                .Titulo = "Infracciones"
            End With
        End Sub


        Public Sub PreparaGrillaPropietarios(ByVal buscador As Buscador)
            With buscador
                ' The empty title at position 4 pairs with width 0 there, giving a column with no
                ' header and no width.
                .ColumnasTitulos = New String() {"Tipo", "Códigos", "Nombre Propietario", "Dirección", "", "Localidad"}
                .ColumnasOcultas = New String() {"IdLocalidad", "Telefono", "FechaNacimiento"}
                .ColumnasAncho = New Integer() {40, 80, 250, 150, 0, 100}

                .Titulo = "Propietarios"
            End With
        End Sub

        Public Sub PreparaGrillaPersonas2(ByVal buscador As Buscador)
            With buscador
                .ColumnasTitulos = New String() {"Tipo", "Nro.", "Nombre ", "Tipo Acceso", "Dirección", "", "Localidad"}
                .ColumnasOcultas = New String() {"IdLocalidad", "Telefono", "FechaNacimiento", "IdTipoAcceso"}
                .ColumnasAncho = New Integer() {40, 80, 250, 150, 150, 0, 100}

                .Titulo = "Personas"
            End With
        End Sub

        Public Sub PreparaGrillaVehiculos(ByVal buscador As Buscador)
            With buscador
                ' Positions 1 and 3 have empty titles and width 0, matching the IdMarcaVehiculo
                ' and IdModeloVehiculo entries in the hidden list.
                .ColumnasTitulos = New String() {"Patente", "", "Marca", "", "Modelo", "Color", "Venc. Seguro"}
                .ColumnasOcultas = New String() {"IdMarcaVehiculo", "IdModeloVehiculo", "FechaUltimoIngreso", "FechaUltimoEgreso", "IdTipoAcceso"}
                .ColumnasAncho = New Integer() {60, 0, 110, 0, 120, 100, 95}

                .Titulo = "Vehiculos"
            End With
        End Sub

        Public Sub PreparaGrillaVisitantes(ByVal buscador As Buscador)
            With buscador
                .ColumnasTitulos = New String() {"Tipo", "Nro.", "Nombre Visitante", "Ultimo Acceso", "Observacion"}
                .ColumnasOcultas = New String() {"FechaNacimiento", "Direccion", "IdLocalidad", "NombreLocalidad", "Telefono", "Celular", "CorreoElectronico", "FechaAlta", "Foto"}
                ' Widths and formats run to 14 positions: position 12 gets width 110 and the
                ' day/month/year 24-hour format, and position 13 gets width 300.
                .ColumnasAncho = New Integer() {40, 80, 310, 0, 0, 0, 0, 0, 0, 0, 0, 0, 110, 300}
                .ColumnasFormato = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "dd/MM/yyyy HH:mm", ""}
                .Titulo = "Visitantes"
            End With
        End Sub

        Public Sub PreparaGrillaPersonas(ByVal buscador As Buscador)
            With buscador
                .ColumnasTitulos = New String() {"Tip.", "Nro.", "Nombre Visitante", "Tipo"}
                ' Sets no hidden columns and no alignment, so only the four titles, widths and
                ' blank formats apply.
                .ColumnasAncho = New Integer() {40, 80, 310, 110}
                .ColumnasFormato = New String() {"", "", "", ""}
                .Titulo = "Personas"
            End With
        End Sub

        Public Sub PreparaGrillaConceptos(ByVal buscador As Buscador)
            With buscador
                .Titulo = "Conceptos"
                ' IdRubroConcepto is hidden, and position 2 has an empty title and width 0 to
                ' match it.
                .ColumnasOcultas = New String() {"IdRubroConcepto"}
                .ColumnasTitulos = New String() {"Concepto", "Descripción", "", "Rubro"}
                .ColumnasAlineacion = New DataGridViewContentAlignment() {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, _
                                                                          DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft}
                .ColumnasAncho = New Integer() {70, 250, 0, 300}
            End With
        End Sub

        Public Sub PreparaGrillaProveedores(ByVal buscador As Buscador)
            With buscador
                .Titulo = "Proveedores"
                .ColumnasOcultas = New String() {"IdProveedor", "IdLocalidadProveedor", "IdCategoriaFiscal", "LetraFiscal", _
                                                 "IvaInscripto", "IvaNoInscripto", "CuitProveedor", "IngresosBrutos", "FaxProveedor"}
                .ColumnasTitulos = New String() {"", "Codigo", "Nombre", "Dirección", "", "Localidad", "", _
                                                 "", "Categ.Fiscal"}
                ' Gives thirteen widths against nine titles; positions with width 0 line up with
                ' the empty titles at 0 and 6.
                .ColumnasAncho = New Integer() {0, 50, 200, 150, 80, 150, 0, _
                                                100, 0, 0, 120, 120, 200}
            End With
        End Sub

        Public Sub PreparaGrillaAdicionales(ByVal buscador As Buscador)
            With buscador
                .ColumnasTitulos = New String() {"Adicional", "Nombre Adicional", "Monto", "", "", ""}
                .ColumnasOcultas = New String() {"Activo", "ImprimeVoucher", "CantidadMeses"}
                ' Gives three widths for six titles; the last three titles are empty.
                .ColumnasAncho = New Integer() {60, 200, 70}
                .Titulo = "Adicionales"
            End With
        End Sub

        ''' <summary>
        ''' Each combo loader follows the same order: display and value members first, then a new
        ''' rules object's list as DataSource, then the first item selected when the list is not
        ''' empty. An empty list leaves the selection as binding left it, and every call queries the
        ''' list again.
        ''' </summary>
        Public Sub CargaComboPorterias(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombrePorteria"
                .ValueMember = "IdPorteria"
                .DataSource = New Porterias().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        Public Sub CargaComboTiposAccesos(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombreTipoAcceso"
                .ValueMember = "IdTipoAcceso"
                .DataSource = New TiposAccesos().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        Public Sub CargaComboTiposDocumentosControl(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombreTipoDocumentoControl"
                .ValueMember = "IdTipoDocumentoControl"
                .DataSource = New TiposDocumentosControl().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub


        Public Sub CargaComboSectores(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombreSector"
                .ValueMember = "IdSector"
                .DataSource = New Reglas.Sectores().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        Public Sub CargaComboAreasComunes(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombreAreaComun"
                .ValueMember = "IdAreaComun"
                .DataSource = New Reglas.AreasComunes().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        Public Sub CargaComboMarcasVehiculos(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombreMarcaVehiculo"
                .ValueMember = "IdMarcaVehiculo"
                .DataSource = New MarcasVehiculos().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub
        Public Sub CargaComboMotivosIngreso(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombreMotivoIngreso"
                .ValueMember = "IdMotivoIngreso"
                .DataSource = New MotivosIngreso().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        ''' <summary>
        ''' Same as the unfiltered document-type loader but limited to the given Tipo.
        ''' </summary>
        Public Sub CargaComboDocumentosControl(ByVal combo As Controles.ComboBox, ByVal Tipo As String)
            With combo
                .DisplayMember = "NombreTipoDocumentoControl"
                .ValueMember = "IdTipoDocumentoControl"
                .DataSource = New TiposDocumentosControl().GetPorTipo(Tipo)
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        ''' <summary>
        ''' Unlike most loaders this one sets no SelectedIndex, so the selection is whatever binding
        ''' the model list gives.
        ''' </summary>
        Public Sub CargaComboModelosVehiculos(ByVal combo As Controles.ComboBox, ByVal IdMarcaVehiculo As Integer)
            With combo
                .DisplayMember = "NombreModeloVehiculo"
                .ValueMember = "IdModeloVehiculo"
                .DataSource = New ModelosVehiculos().GetAllPorMarca(IdMarcaVehiculo)
            End With
        End Sub

        Public Sub CargaComboTipoDocumento(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "TipoDocumento"
                .ValueMember = "TipoDocumento"
                .DataSource = New TiposDocumento().GetAll()
                ' Display and value are the same field, so SelectedValue is the document-type
                ' text; setting Text selects the configured default type when it appears in the
                ' list.
                .Text = TipoDocumentoPersona
            End With
        End Sub

        ''' <summary>
        ''' ListBox version of CargaComboAreasComunes, with the same members and first-item
        ''' selection.
        ''' </summary>
        Public Sub CargaListBoxAreasComunes(ByVal lb As System.Windows.Forms.ListBox)
            With lb
                .DisplayMember = "NombreAreaComun"
                .ValueMember = "IdAreaComun"
                .DataSource = New Reglas.AreasComunes().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub


        Public Sub CargaComboNovedadesEstados(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "NombreEstadoNovedad"
                .ValueMember = "IdEstadoNovedad"
                .DataSource = New NovedadesEstados().GetTodos()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        Public Sub CargaComboUsuarios(ByVal combo As Controles.ComboBox)
            With combo
                .DisplayMember = "Nombre"
                .ValueMember = "Id"
                .DataSource = New Usuarios().GetAll()
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
        End Sub

        Public Sub CargaComboTipoCancha(ByVal combo As Controles.ComboBox)
            Dim rnTiposCanchas As New TiposCancha()
            With combo
                .DisplayMember = "NombreTipoCancha"
                .ValueMember = "idtipoCancha"
                ' Binds the full list with no explicit selection.
                .DataSource = rnTiposCanchas.GetAll()
            End With
        End Sub

        Public Sub CargaComboCancha(ByVal combo As Controles.ComboBox)
            Dim rnCanchas As New Canchas()
            With combo
                .DisplayMember = "NombreCancha"
                .ValueMember = "idCancha"
                ' Only the list returned by GetAllHabilitadas is bound, with no explicit
                ' selection.
                .DataSource = rnCanchas.GetAllHabilitadas()

            End With
        End Sub

        ''' <summary>
        ''' Both fingerprint connection values come back as raw strings, empty when the key is not
        ''' configured.
        ''' </summary>
        Public Shared ReadOnly Property HuellasIPAddress() As String
            Get
                Return ParametrosCache.Instancia.GetValorPD("HUELLASDIGITALESIP", String.Empty)
            End Get
        End Property

        Public Shared ReadOnly Property HuellasPort() As String
            Get
                Return ParametrosCache.Instancia.GetValorPD("HUELLASDIGITALESPORT", String.Empty)
            End Get
        End Property

        Public Shared ReadOnly Property HuellasModo() As ModoHuellas
            Get
                '19	PublicosHuellasModo	1-Usa la del usuario solo para acceder. 2-Usa la del usuario para acceder y la del visitante para ingresar
                Try
                    ' Reads through a new Parametros object rather than ParametrosCache.Instancia,
                    ' with "Modo1" as the default text.
                    Dim modoHuellaDigital As String = New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.PublicosHuellasModo.ToString, ModoHuellas.Modo1.ToString)
                    ' Enum.Parse takes names or numbers, so "Modo2" gives Modo2, and a stored "1"
                    ' also gives Modo2 because Modo1 is 0 and Modo2 is 1.
                    Return CType([Enum].Parse(GetType(ModoHuellas), modoHuellaDigital), ModoHuellas)
                Catch ex As Exception
                    ' Any failure, such as an unknown name or a failing read, falls back to Modo1
                    ' instead of throwing.
                    Return ModoHuellas.Modo1
                End Try
            End Get
        End Property

        ''' <summary>
        ''' No explicit values are given, so Modo1 is 0 and Modo2 is 1.
        ''' </summary>
        Public Enum ModoHuellas
            Modo1
            Modo2
        End Enum

        Public Shared ReadOnly Property UtilizaHuellaDigitalIngresosEgresos() As Boolean
            Get
                ' Boolean.Parse accepts only "True" or "False" (any case, spaces trimmed); any
                ' other stored text throws FormatException.
                Return Boolean.Parse(ParametrosCache.Instancia.GetValorPD("INGRESOSEGRESOSUTILIZAHUELLA", Boolean.FalseString))
            End Get
        End Property

        Public Shared ReadOnly Property TipoDocumentoPersona() As String
            Get
                ' Both this property and TipoDocumentoPropietario read the same key and default,
                ' so they return the same value.
                Return ParametrosCache.Instancia.GetValorPD("TipoDocumentoPersona", Brivitia.Reglas.Publicos.TipoDocumentoCliente)
            End Get
        End Property
        Public Shared ReadOnly Property TipoDocumentoPropietario() As String
            Get
                Return ParametrosCache.Instancia.GetValorPD("TipoDocumentoPersona", Brivitia.Reglas.Publicos.TipoDocumentoCliente)
            End Get
        End Property

        Public Shared ReadOnly Property DiasVencSeguroVehiculo() As Short
            Get
                ' A missing key gives 0; text outside the Short range (-32768 to 32767) throws
                ' OverflowException, and non-numeric text throws FormatException.
                Return Short.Parse(ParametrosCache.Instancia.GetValorPD("DiasVencSeguroVehiculo", "0"))
            End Get
        End Property

        Public Shared ReadOnly Property SemaforoRojo() As Short
            Get
                ' The four traffic-light thresholds share this pattern: Short values with a
                ' default of 0, each under its own key.
                Return Short.Parse(ParametrosCache.Instancia.GetValorPD("SEMAFOROROJO", "0"))
            End Get
        End Property

        Public Shared ReadOnly Property SemaforoAmarillo() As Short
            Get
                Return Short.Parse(ParametrosCache.Instancia.GetValorPD("SEMAFOROAMARILLO", "0"))
            End Get
        End Property

        Public Shared ReadOnly Property SemaforoRojoVtoInduccSeguridad() As Short
            Get
                Return Short.Parse(ParametrosCache.Instancia.GetValorPD("SEMAFOROROJOVTOINDUCCSEG", "0"))
            End Get
        End Property

        Public Shared ReadOnly Property SemaforoAmarilloVtoInduccSeguridad() As Short
            Get
                Return Short.Parse(ParametrosCache.Instancia.GetValorPD("SEMAFOROAMARILLOVTOINDUCCSEG", "0"))
            End Get
        End Property

        Public Shared ReadOnly Property PoliticasSeguridadClaves() As Boolean
            Get
                Return Boolean.Parse(ParametrosCache.Instancia.GetValorPD("POLITICASSEGURIDADCLAVES", Boolean.FalseString))
            End Get
        End Property

        Public Shared ReadOnly Property AlertaPropietariosSaldoCtaCte() As Decimal
            Get
                ' Passes through to the SiCAP rules-layer value.
                Return Brivitia.SiCAP.Reglas.Publicos.AlertaPropietariosSaldoCtaCte
            End Get
        End Property
        Public Shared ReadOnly Property AccesosMesesDeConsulta() As Integer
            Get
                ' Missing key gives 0 months; non-numeric text throws.
                Return Integer.Parse(ParametrosCache.Instancia.GetValorPD("ACCESOSMESESDECONSULTA", "0"))
            End Get
        End Property
        Public Shared ReadOnly Property ConductorVehiculoPersona() As Boolean
            Get
                ' This and the following flags read through a fresh Parametros object instead of
                ' ParametrosCache.Instancia, with "False" as the default text.
                Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD("CONDUCTORVEHICULOPERSONA", "False"))
            End Get
        End Property
        Public Shared ReadOnly Property MuestraAccesoBarrios() As Boolean
            Get
                ' The key is the enum member's name produced by ToString, so renaming that member
                ' changes which parameter is read.
                Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.ACCESOPORBARRIO.ToString(), "False"))
            End Get
        End Property
        Public Shared ReadOnly Property ProveedorRequiereFechaHigieneYSeguridad() As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.ProveedorRequiereFechaHigieneYSeguridad.ToString(), "False"))
            End Get
        End Property
        Public Shared ReadOnly Property ProveedorRequiereFechaResolucion559() As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.ProveedorRequiereFechaResolucion559.ToString(), "False"))
            End Get
        End Property
        Public Shared ReadOnly Property ProveedorRequiereFechaIndemnidad() As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.ProveedorRequiereFechaIndemnidad.ToString(), "False"))
            End Get
        End Property
        Public Shared ReadOnly Property ProveedorRequiereFechaIndiceIncidencia() As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.ProveedorRequiereFechaIndiceIncidencia.ToString(), "False"))
            End Get
        End Property
        Public Function PrincipalLevantaNovedades() As Boolean
            ' Defaults to "True", so an unconfigured installation raises novedades; this function
            ' and the next are instance members, unlike the shared settings.
            Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.LEVANTANOVEDADES.ToString(), "True"))
        End Function

        Public Function PrincipalLevantaTareas() As Boolean
            Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.LEVANTATAREAS.ToString(), "True"))
        End Function


        Public Function NombreAplicacion() As String
            ' Read through the cache with "SICAP" as the name when the parameter is absent.
            Return ParametrosCache.Instancia.GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.NombreAplicacion.ToString(), "SICAP")
        End Function
        Public Shared ReadOnly Property NombreLogo() As String
            Get
                ' Plain concatenation adds no separator, so CarpetaBrivitia has to end with one for
                ' this to name a file inside that folder.
                Return Brivitia.Entidades.Publicos.CarpetaBrivitia + "LOGOEMPRESA.jpeg"
            End Get
        End Property

        Public Shared Function ModificarFechaHoraIngreso() As Boolean
            ' Shared, unlike the other setting functions; defaults to False, and text other than
            ' True or False throws.
            Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.MODIFICAFECHAHORAINGRESO.ToString, "False"))
        End Function
    End Class
End Namespace
