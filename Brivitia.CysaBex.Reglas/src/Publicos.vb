Option Strict Off

Imports Brivitia.Datos
Imports System.Data
Imports System.Data.SqlClient
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports System.Text
Imports Brivitia.Reglas
Imports Brivitia.Entidades.Extensiones

Public Class Publicos
    Inherits Brivitia.Reglas.Publicos

    ''' <summary>
    ''' Creates a fresh DataAccess, so every Publicos built this way has its own.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "Publicos"
        da = New Datos.DataAccess
    End Sub
    ''' <summary>
    ''' Lets a caller pass in its own DataAccess, so GetAnchoCampo queries go through that instance
    ''' instead of a new one.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "Publicos"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Every shared property here builds a new Parametros and reads the setting on each access, so
    ''' this class caches nothing. This one is True only when the stored text equals
    ''' Boolean.TrueString, and the default passed is False.
    ''' </summary>
    Public Shared ReadOnly Property LiquidaAlquilerExpensasSeparado As Boolean
        Get
            Return (New Parametros().
                                    GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDAALQUILEREXPENSASSEPARADO, Boolean.FalseString) = Boolean.TrueString)
        End Get
    End Property
    ''' <summary>
    ''' This uses the same TrueString comparison, with False as the default.
    ''' </summary>
    Public Shared ReadOnly Property LiquidacionTomaExpensasCategoria As Boolean
        Get
            Return (New Parametros().
                                    GetValorPD(Entidades.Parametro.Parametros.LiquidacionTomaExpensasCategoria, Boolean.FalseString) = Boolean.TrueString)
        End Get
    End Property

    ''' <summary>
    ''' Returns a column's width as characters or digits, looked up in INFORMATION_SCHEMA.COLUMNS by
    ''' table and column name. Throws when the column is not found or its type is not one of the
    ''' listed ones.
    ''' </summary>
    Public Function GetAnchoCampo(ByVal Tabla As String, ByVal Campo As String) As Int32
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .Append("SELECT DATA_TYPE, CHARACTER_MAXIMUM_LENGTH, NUMERIC_PRECISION ")
            .Append(" FROM INFORMATION_SCHEMA.COLUMNS")
            ' Single quotes are doubled so a name that contains one stays inside the SQL string
            ' literal. Nothing becomes an empty string instead of throwing on Replace; the same
            ' applies to the column name below.
            .Append(" WHERE TABLE_NAME = '" & If(Tabla, "").Replace("'", "''") & "'")
            .Append("   AND COLUMN_NAME = '" & If(Campo, "").Replace("'", "''") & "'")
        End With
        ' Only the table name is matched, not the schema. If tables of the same name exist in
        ' several schemas, more than one row can come back, and only the first is read below.
        Dim Dt As DataTable = Me.da.GetDataTable(strSQL.ToString)
        If Dt.Rows.Count > 0 Then
            ' The type name is lowered before matching, so the Case labels must stay in lower
            ' case.
            Select Case Dt.Rows(0).Item("DATA_TYPE").ToString.ToLower
                Case "bigint", "int", "smallint", "decimal"
                    ' For numeric types the width is the precision in digits, not counting sign or
                    ' decimal point. For example, int gives 10, bigint 19, smallint 5, and a
                    ' decimal(18,2) column gives 18.
                    Return Int32.Parse(Dt.Rows(0).Item("NUMERIC_PRECISION").ToString)
                Case "char", "nvarchar", "varchar"
                    ' For character types the width is the declared length, e.g. 50 for
                    ' varchar(50). A (max) column reports -1 in INFORMATION_SCHEMA, and that -1 is
                    ' what comes back here.
                    Return Int32.Parse(Dt.Rows(0).Item("CHARACTER_MAXIMUM_LENGTH").ToString)
                Case "bit"
                    Return 1
                Case "datetime"
                    Return 19
                ' Any other type, such as tinyint, nchar, text, date or datetime2, ends in an
                ' exception rather than a width. Supporting another type means adding a Case
                ' above.
                Case Else
                    Throw New Exception("ATENCION: el campo '" & Campo & "' de la Tabla '" & Tabla & "' tiene el tipo de dato '" & Dt.Rows(0).Item("DATA_TYPE").ToString & "' y NO podrá continuar." & vbCrLf & vbCrLf &
                                        "Por favor contáctese con Sistemas.")
            End Select
        Else
            ' No row means no column with that exact name exists in a table with that exact name.
            Throw New Exception("ATENCION: NO existe el campo '" & Campo & "' de la Tabla '" & Tabla & "' y NO podrá continuar." & vbCrLf & vbCrLf &
                                "Por favor contáctese con Sistemas.")
        End If
    End Function
    ''' <summary>
    ''' Copies the checks into an untyped ArrayList in the same order. The Cheque objects are
    ''' shared, not cloned. An empty list gives an empty ArrayList, and Nothing throws when the For
    ''' Each starts.
    ''' </summary>
    Public Shared Function ConvierteChequesPropiosEnArray(ByVal ChequesPropios As List(Of Brivitia.Entidades.Cheque)) As ArrayList
        Dim array As New ArrayList
        For Each cheque In ChequesPropios
            array.Add(cheque)
        Next
        Return array
    End Function
    ''' <summary>
    ''' This is the same copy as ConvierteChequesPropiosEnArray, applied to the list passed in.
    ''' </summary>
    Public Shared Function ConvierteChequesTercerosEnArray(ByVal ChequesTerceros As List(Of Brivitia.Entidades.Cheque)) As ArrayList
        Dim array As New ArrayList
        For Each cheque In ChequesTerceros
            array.Add(cheque)
        Next
        Return array
    End Function

    Public Shared ReadOnly Property VersionDB() As String
        Get
            Return New Parametros().GetValor("VersionDB")
        End Get
    End Property
    Public Shared ReadOnly Property PreciosConIVA() As Boolean
        Get
            ' Only "SI" in any letter case counts as True. Every other value, including "True",
            ' gives False.
            Return (New Parametros().GetValor("PrecioConIVA").ToUpper = "SI")
        End Get
    End Property

    ''' <summary>
    ''' Nombre de la empresa que esta utilizando CysaBex
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property NombreEmpresa() As String
        Get
            Return New Parametros().GetValor("NombreEmpresa")
        End Get
    End Property
    ''' <summary>
    ''' Nombre de fantasia de la empresa que esta utilizando CysaBex
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property NombreFantasia() As String
        Get
            Return New Parametros().GetValor(Entidades.Parametro.Parametros.NombreFantasia.ToString)
        End Get
    End Property
    ''' <summary>
    ''' Direccion de la empresa que esta utilizando CysaBex
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property DireccionEmpresa() As String
        Get
            Return New Parametros().GetValor(Entidades.Parametro.Parametros.DireccionEmpresa.ToString)
        End Get
    End Property
    ''' <summary>
    ''' Localidad de la sucursal que esta utilizando CysaBex
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property LocalidadEmpresa() As Integer
        Get
            ' The locality comes from the branch that GetSoyLaCentral returns, not from a
            ' parameter.
            Return New Brivitia.Reglas.Sucursales().GetSoyLaCentral(False).Localidad.IdLocalidad
        End Get
    End Property
    ''' <summary>
    ''' Fecha de inicio de actividades de la empresa, pueden consultar estos datos desde la DGI
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property FechaInicioActividades() As DateTime
        Get
            ' The setting is read twice, once to test it and once to parse it. An empty value
            ' returns Nothing, which for DateTime is DateTime.MinValue. DateTime.Parse uses the
            ' current culture's date format.
            If Not String.IsNullOrEmpty(New Parametros().GetValor(Entidades.Parametro.Parametros.FechaInicioActividades.ToString)) Then
                Return DateTime.Parse(New Parametros().GetValor(Entidades.Parametro.Parametros.FechaInicioActividades.ToString))
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Base de Embarcaciones utilizada para poder identificar las fotos de las embarcaciones. Esto solo se utiliza para un proyecto en particular.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property NombreBaseEmbarcacionesFotos() As String
        Get
            ' The default is an empty string.
            Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.NombreBaseEmbarcacionesFotos.ToString, "")
        End Get
    End Property
    Public Shared ReadOnly Property IngresosBrutos() As String
        Get
            Return New Parametros().GetValor(Entidades.Parametro.Parametros.IngresosBrutos.ToString)
        End Get
    End Property
    ''' <summary>
    ''' Retorna la Categoria Fiscal de la Empresa
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property CategoriaFiscalEmpresa() As Int16
        Get
            ' Short.Parse throws if the setting is empty or not a whole number within Int16 range.
            Return Short.Parse(New Parametros().GetValor("CategoriaFiscalEmpresa"))
        End Get
    End Property
    Public Shared ReadOnly Property CategoriaFiscalEmpresaNombre() As String
        Get
            ' The stored category number is converted with CInt and used as the key for
            ' CategoriasFiscales.GetUno. The name is read from that record.
            Return New Brivitia.Reglas.CategoriasFiscales().GetUno(CInt(New Parametros().GetValor("CategoriaFiscalEmpresa"))).NombreCategoriaFiscal
        End Get
    End Property
    ''' <summary>
    ''' Retorna el CUIT de la Empresa
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property CuitEmpresa() As String
        Get
            Return New Parametros().GetValor("CuitEmpresa")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el NumerO Hoja del libro de IVA de Ventas en CysaBex
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Property NroHojaLibroIvaVentas() As Integer
        Get
            ' No default is passed, so an empty or non-numeric value makes Integer.Parse throw.
            Return Integer.Parse(New Parametros().GetValor("NroHojaLibroIvaVentas"))
        End Get
        Set(ByVal Value As Integer)
            ' Writes the number back as text, which the getter parses again.
            Dim Parametros As New Parametros
            Parametros.SetValor("NroHojaLibroIvaVentas", Value.ToString)
        End Set
    End Property
    ''' <summary>
    ''' Retorna el Numero Hoja del libro de IVA de Compras en CysaBex
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Property NroHojaLibroIvaCompras() As Integer
        Get
            ' This has the same parse rule as NroHojaLibroIvaVentas.
            Return Integer.Parse(New Parametros().GetValor("NroHojaLibroIvaCompras"))
        End Get
        Set(ByVal Value As Integer)
            Dim Parametros As New Parametros
            Parametros.SetValor("NroHojaLibroIvaCompras", Value.ToString)
        End Set
    End Property
    ''' <summary>
    ''' Retorna el Objeto Sistema que se utiliza para conocer los datos del mismo
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSistema() As Brivitia.Entidades.Sistema
        Return New Parametros().GetSistema
    End Function

    ''' <summary>
    ''' Devuelve la cantidad de Dias de Validez que tiene un Presupuesto desde que se envía al Cliente.
    ''' Al matener ese RANGO el Cliente tiene derecho de exigir el precio que se le paso.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property DiasValidezPresupuesto() As Int32
        Get
            ' The setting must hold a whole number, or Integer.Parse throws.
            Return Integer.Parse(New Parametros().GetValor("DiasValidezPresupuesto"))
        End Get
    End Property
    ''' <summary>
    ''' Retorna el ID del Ticket Fiscal que usualmente sieve para imprimir el Ticket X
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdTicketFiscal() As String
        Get
            Return New Parametros().GetValor("IdTicketFiscal")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el ID de la Factura Fiscal que usualmente sieve para imprimir la Factura Fiscal
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdTicketFacturaFiscal() As String
        Get
            Return New Parametros().GetValor("IdTicketFacturaFiscal")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el id del Comprobante Nota de Debito por cheque rechazado
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdNotaDebitoChequeRechazado() As String
        Get
            'Se usa la misma Nota de Debito para el punto 2 y 3
            Return New Parametros().GetValor("IdNDebCheqRech")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el id del Comprobante Nota de Debito por cheque rechazado
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdNotaDebitoChequeRechazado2() As String
        Get
            'Se usa la misma Nota de Debito para el punto 2 y 3
            Return New Parametros().GetValor("IdNDebCheqRech2")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el id del Comprobante Nota de Debito Grava en Libro de la empresa
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdNotaDebitoGrabaLibro() As String
        Get
            'Se usa la misma Nota de Debito para el punto 2 y 3
            Return New Parametros().GetValor("IDNDEBGL")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el id del Comprobante Nota de Debito NO Grava en Libro de la empresa
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdNotaDebitoNoGrabaLibro() As String
        Get
            'Se usa la misma Nota de Debito para el punto 2 y 3
            Return New Parametros().GetValor("IDNDEBNOGL")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el id del Comprobante Nota de Credito Grava en Libro de la empresa
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdNotaCreditoGrabaLibro() As String
        Get
            Return New Parametros().GetValor("IDNCREDGL")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el id del Comprobante Nota de Credito NO Grava en Libro de la empresa
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IdNotaCreditoNoGrabaLibro() As String
        Get
            Return New Parametros().GetValor("IDNCREDNOGL")
        End Get
    End Property
    ''' <summary>
    ''' Retorna el Id del Producto que se usa para los Items de Descuentos y Recargos.
    ''' <para>
    ''' El tipo de Producto de servicio se marcaría ese ID para poder realizar los cargo de Recargos y Descuentos.
    ''' </para>
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property IDProductoDescuentoRecargo() As String
        Get
            Return New Parametros().GetValor("IDProductoDescuentoRecargo")
        End Get
    End Property
    Public Shared ReadOnly Property CodigoAutorizacionWS() As String
        Get
            Return New Parametros().GetValor("CodigoAutorizaWS")
        End Get
    End Property
    ''' <summary>
    ''' Indica el maximo de cantidad de items que tolero el Webservice del sistema E-AFIP
    ''' A partir de esta cantidad de items, no me permitirá seguir Agregando.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property CantMaxItemsComprobFiscales() As Integer
        Get
            ' The setting must hold a whole number, or Integer.Parse throws.
            Return Integer.Parse(New Parametros().GetValor("CantMaxItemsComprobFiscales"))
        End Get
    End Property

    Public Shared ReadOnly Property VisualizaComprobantesDeVenta() As Boolean
        Get
            Return (New Parametros().GetValor("VisualizaComprobantesDeVenta").ToUpper = "SI")
        End Get
    End Property
    Public Shared ReadOnly Property VisualizaComprobantesDeCompra() As Boolean
        Get
            Return (New Parametros().GetValor("VisualizaComprobantesDeCompra").ToUpper = "SI")
        End Get
    End Property
    Public Shared ReadOnly Property VisualizaLote() As Boolean
        Get
            Return (New Parametros().GetValor("VisualizaLote").ToUpper = "SI")
        End Get
    End Property
    Public Shared ReadOnly Property VisualizaReciboDeCliente() As Boolean
        Get
            ' This setting goes through Boolean.Parse, so it must hold "True" or "False", unlike
            ' the three SI-style settings above. A stored "SI" makes it throw.
            Return Boolean.Parse(New Parametros().GetValor("VisualizaRecibo"))
        End Get
    End Property

    ''' <summary>
    ''' This is an instance property, unlike its neighbours. Reading it needs a Publicos object, and
    ''' the public constructor also creates a DataAccess.
    ''' </summary>
    Public ReadOnly Property FacturacionVisualizaSemaforoUtilidad() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("FacturacionVisualizaSemaforoUtilidad"))
        End Get
    End Property

    ''' <summary>
    ''' Indica si la Empresa tiene activa la Cuenta Corriente de Clientes
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property TieneModuloCuentaCorrienteClientes() As Boolean
        Get
            ' Boolean.Parse accepts only "True" or "False", ignoring case and surrounding spaces.
            ' Anything else, including "SI" or an empty value, throws. The same holds for every
            ' Boolean.Parse setting below.
            Return Boolean.Parse(New Parametros().GetValor("MODULOCUENTACORRIENTECLIENTES"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si la Empresa utiliza Cuotas de Vencimientos en los Comprobantes de Venta
    ''' que afectan a la Cuenta Corriente del Cliente
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property UtilizaCuotasVencimientoCtaCteClientes() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("UTILIZACUOTASOVENCIMIENTOCCCLIENTES"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si la Empresa tiene activa la Cuenta Corriente de Proveedores
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property TieneModuloCuentaCorrienteProveedores() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("MODULOCUENTACORRIENTEPROVEEDORES"))
        End Get
    End Property
    ''' <summary>
    ''' Indica si la Empresa utiliza Cuotas de Vencimientos en los Comprobantes de Compra
    ''' que afectan a la Cuenta Corriente del Proveedores
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property UtilizaCuotasVencimientoCtaCteProveedores() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("UTILIZACUOTASOVENCIMIENTOCCPROVEEDORES"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloCaja() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("MODULOCAJA"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloBanco() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("MODULOBANCO"))
        End Get
    End Property
    Public Shared ReadOnly Property TipoDocumentoCliente() As String
        Get
            Return New Parametros().GetValor("TipoDocumentoCliente")
        End Get
    End Property
    Public Shared ReadOnly Property TipoDocumentoProveedor() As String
        Get
            Return New Parametros().GetValor("TipoDocumentoProveedor")
        End Get
    End Property
    Public Shared ReadOnly Property VentasConProductosEnCero() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("VentasConProductosEnCero"))
        End Get
    End Property
    ''' <summary>
    ''' Permite modificar el numero de comprobante en el comprobante de Venta
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property FacturacionModificaNumeroComprobante() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("FacturacionModificaNumeroComprobante"))
        End Get
    End Property
    ''' <summary>
    ''' Permite modificar la descripcion del Producto al momento de ventas, ya sea por compra o alquiler.
    ''' <para>
    ''' Utilizado para secaderos que no tienen un producto en particular y lo identifican con un motivo
    ''' </para>
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property FacturacionModificaDescripcionProducto() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("FacturacionModificaDescripcionProducto"))
        End Get
    End Property
    ''' <summary>
    ''' Permite modificar el precio del Producto al momento de ventas, ya sea por compra o alquiler.
    ''' <para>
    ''' Sería para poder modificar el precio que no está en la lista de precios, o porque te lo dictan en el 
    ''' </para>
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property FacturacionModificaPrecioProducto() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("FacturacionModificaPrecioProducto"))
        End Get
    End Property
    Public Shared ReadOnly Property FacturacionInvocarInvocador() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("FacturacionInvocarInvocador"))
        End Get
    End Property
    ''' <summary>
    ''' Permite Actualizae los precios de venta sugeridos, ya sea por el héctico del dolar u otra causa
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property ActualizaPreciosDeVenta() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("ActualizaPreciosDeVenta"))
        End Get
    End Property
    Public Shared ReadOnly Property ClienteTieneTrabajo() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("ClienteTieneTrabajo"))
        End Get
    End Property
    Public Shared ReadOnly Property ClienteTieneGarante() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("ClienteTieneGarante"))
        End Get
    End Property
    Public Shared ReadOnly Property ProductoTieneModelo() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("ProductoTieneModelo"))
        End Get
    End Property
    Public Shared ReadOnly Property ProductoUtilizaCantidadesEnteras() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("ProductoUtilizaCantidadesEnteras"))
        End Get
    End Property
    Public Shared ReadOnly Property ProductoTieneSubRubro() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("ProductoTieneSubRubro"))
        End Get
    End Property
    Public Shared ReadOnly Property ProductoIVA() As Decimal
        Get
            ' Decimal.Parse uses the current culture, so the stored decimal separator must match
            ' it.
            Return Decimal.Parse(New Parametros().GetValor("ProductoIVA"))
        End Get
    End Property
    Public Shared ReadOnly Property ProductoUtilizaCodigoDeBarras() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("ProductoUtilizaCodigoDeBarras"))
        End Get
    End Property
    Public Shared ReadOnly Property UtilizaPrecioDeCompra() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("UtilizaPrecioDeCompra"))
        End Get
    End Property
    Public Shared ReadOnly Property DiasVisualizacionLibroBanco() As Integer
        Get
            ' The setting must hold a whole number, or Integer.Parse throws.
            Return Integer.Parse(New Parametros().GetValor("DiasVisualizacionLibroBanco"))
        End Get
    End Property
    Public Shared ReadOnly Property TareasPorUsuario() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("TareasPorUsuario"))
        End Get
    End Property
    Public Shared ReadOnly Property ControlaLimiteDeCreditoDeClientes() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("CONTROLALIMITEDECREDITODECLIENTES"))
        End Get
    End Property
    Public Shared ReadOnly Property PermiteReciboSinAplicarComprobantes() As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("PERMITERECIBOSINAPLICARCOMPROBANTES"))
        End Get
    End Property
    Public Shared ReadOnly Property VentasPrecioCosto() As String
        Get
            Return New Parametros().GetValor("VENTASPRECIOCOSTO")
        End Get
    End Property
    Public Shared ReadOnly Property VentasPrecioVenta() As String
        Get
            Return New Parametros().GetValor("VENTASPRECIOVENTA")
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloFacturacionElectronica As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("MODULOFACTURACIONELECTRONICA"))
        End Get
    End Property
    Public Shared ReadOnly Property TieneModuloProduccion As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValor("MODULOPRODUCCION"))
        End Get
    End Property

    ''' <summary>
    ''' Indica cuantas alertas de amarillo tengo que tener en la grilla antes de que figure el semaforo en rojo.
    ''' <para>            0 = nunca pone en rojo el semaforo. El valor predeterminado</para>
    ''' <para>            1 = pone en rojo en la primer alerta</para>
    ''' <para>            2 = pone en rojo en la segunda alerta. No tiene sentido ponerle 2, porque solo 1 alerta de cada cosa</para>
    ''' <para>El resto de los valores no se tendrian que utilizar.</para>
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property ReservaSemaforoAmarillo As Integer
        Get
            ' The default passed is "2". CInt throws on text that is not numeric.
            Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaSemaforoAmarillo.ToString, "2"))
        End Get
    End Property
    ''' <summary>
    ''' Parametro que lleva el sistema para identificar si el saldo del cliente no le alcanza para ocupar una noche en el puerto
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property ReservaSaldoMinimoSemaforo As Decimal
        Get
            ' The default balance threshold is 50.
            Return CDec(New Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaSaldoMinimoSemaforo.ToString, "50"))
        End Get
    End Property
    Public Shared ReadOnly Property ReservaTiempoAvisoSinRetorno As Double
        Get
            ' CInt rounds the setting to a whole number before it is widened to Double. The
            ' default is 90.
            Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaTiempoAvisoSinRetorno.ToString, "90"))
        End Get
    End Property
    Public Shared ReadOnly Property ReservaTiempoAntesDeVencer As Double
        Get
            ' This uses the same conversion as ReservaTiempoAvisoSinRetorno, with a default of 60.
            Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaTiempoAntesDeVencer.ToString, "60"))
        End Get
    End Property
    Public Shared ReadOnly Property TableroDePartidasCantidadBotados As Integer
        Get
            ' The default is 3.
            Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.TableroDePartidasCantidadBotados.ToString, "3"))
        End Get
    End Property
    Public Shared ReadOnly Property ReservaCantidadDiasLlegada As Integer
        Get
            ' The default is 2.
            Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaCantidadDiasLlegada.ToString, "2"))
        End Get
    End Property

    Public Shared ReadOnly Property DiaCorteExpensas As Integer
        Get
            ' The default cut-off day is 15.
            Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.DiaCorteExpensas.ToString, "15"))
        End Get
    End Property
    Public Shared ReadOnly Property DiasExencionExpensas As Integer
        Get
            ' The default is 1.
            Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasExencionExpensas.ToString, "1"))
        End Get
    End Property
    Public Shared ReadOnly Property DiasAlertaVencimientoMatriculaTramite As Integer
        Get
            ' The default alert window is 60. Integer.Parse throws on a stored value that is not a
            ' whole number, and the same holds for the alert windows below.
            Return Integer.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoMatriculaTramite, "60"))
        End Get
    End Property
    Public Shared ReadOnly Property NumeroEmpresaCrediccop As Integer
        Get
            ' The default is 0.
            Return Integer.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.NUMEROEMPRESACREDICOOP.ToString, "0"))
        End Get
    End Property
    Public Shared ReadOnly Property DiasAlertaVencimientoPolizaTramite As Integer
        Get
            Return Integer.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoPolizaTramite, "60"))
        End Get
    End Property

    Public Shared ReadOnly Property DiasAlertaVencimientoCarnetTimonel As Integer
        Get
            Return Integer.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoCarnetTimonel, "60"))
        End Get
    End Property

    Public Shared ReadOnly Property DiasAlertaVencimientoPeriodoContrato As Integer
        Get
            ' The default window here is 30, shorter than the 60 used by the other expiry alerts.
            Return Integer.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoPeriodoContrato, "30"))
        End Get
    End Property

    Public Shared ReadOnly Property DiasAlertaVencimientoElementosSeguridad As Integer
        Get
            Return Integer.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.DiasAlertaVencimientoElementosSeguridad, "60"))
        End Get
    End Property
    Public Shared ReadOnly Property CtaCteClientesSeparar As Boolean
        Get
            ' The default is True. A stored value must be True or False text, or Boolean.Parse
            ' throws.
            Return Boolean.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CtaCteClientesSeparar.ToString, "True"))
        End Get
    End Property
    Public Shared ReadOnly Property CtaCteClientesPriorizarNCsyAnticipos As Boolean
        Get
            ' The default is True, with the same Boolean.Parse rule.
            Return Boolean.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CtaCteClientesPriorizarNCsyAnticipos.ToString, "True"))
        End Get
    End Property
    Public Shared Function CargosCalcularPor() As String
        Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CargosCalcularPor.ToString, Entidades.Parametro.CargosCalcularPor.ACCION.ToString)
    End Function
    ''' <summary>
    ''' Cliente que lleva el sistema para las Embarcaciones acuatica sin poseción (botados)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property CamasClienteParaSinPosesion As Long
        Get
            ' The default is 0, converted to Long.
            Return CLng(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CamasClienteParaSinPosesion, "0"))
        End Get
    End Property
    Public Shared ReadOnly Property ControlaVtoCarnet() As Boolean
        Get
            ' The value is compared as text with Boolean.TrueString, so an unreadable value gives
            ' False instead of throwing. The default passed here is True. The same holds for the
            ' other TrueString checks below.
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.ControlaVtoCarnet, Boolean.TrueString) = (Boolean.TrueString))
        End Get
    End Property
    Public Shared Function PermiteVtoCarnetTimonel() As String
        ' Returned as raw text, with "NOPERMITIR" as the default.
        Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.PermiteVtoCarnetTimonel, "NOPERMITIR")
    End Function
    Public Shared ReadOnly Property ControlaVtoElementosSeguridad() As Boolean
        Get
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.CONTROLAVTOELEMENTOSSEG, Boolean.TrueString) = (Boolean.TrueString))
        End Get
    End Property
    Public Shared ReadOnly Property ControlaVtoMatricula() As Boolean
        Get
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.CONTROLAVTOMATEMBARC, Boolean.TrueString) = (Boolean.TrueString))
        End Get
    End Property
    Public Shared ReadOnly Property ControlaVtoMatriculaET() As Boolean
        Get
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.CONTROLAVTOMATEMBARCET, Boolean.TrueString) = (Boolean.TrueString))
        End Get
    End Property
    Public Shared ReadOnly Property ControlaVtoPoliza() As Boolean
        Get
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.ControlaVtoPoliza, Boolean.TrueString) = (Boolean.TrueString))
        End Get
    End Property
    Public Shared ReadOnly Property ClienteControlaDNIyCategoria() As Boolean
        Get
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.CLIENTECONTROLACATEGORIAYDNI, Boolean.TrueString) = (Boolean.TrueString))
        End Get
    End Property
    Public Shared ReadOnly Property AltaRecepcionUnPaso() As Boolean
        Get
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.CLIENTEALTARECEPCIONUNPASO, Boolean.TrueString) = (Boolean.TrueString))
        End Get
    End Property
    Public Shared ReadOnly Property CtaCteEmbarcacion() As Boolean

        Get
            ' The default is False, and a stored value must parse as a Boolean.
            Return Boolean.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CUENTACORRIENTEEMBARCACION.ToString, "False"))
        End Get
    End Property

    Public Shared ReadOnly Property CtaCteCama() As Boolean

        Get
            ' The default is False, and a stored value must parse as a Boolean.
            Return Boolean.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CUENTACORRIENTECAMA.ToString, "False"))
        End Get
    End Property

    Public Shared ReadOnly Property RetieneIIBB() As Boolean

        Get
            ' The default is False, and a stored value must parse as a Boolean.
            Return Boolean.Parse(New Parametros().GetValorPD(Entidades.Parametro.Parametros.RetieneIIBB.ToString, "False"))
        End Get
    End Property

    Public Shared ReadOnly Property NumeroEmpresaBanelco As Integer
        Get
            ' No default is passed, so an empty or non-numeric value makes Integer.Parse throw.
            Return Integer.Parse(New Parametros().GetValor("NROEMPRESABANELCO"))
        End Get
    End Property

    Public Shared ReadOnly Property ExpensasRegistraComprasPor() As String
        Get
            ' The default is the member name "AreaComun", not its description "Área Común". Stored
            ' values must therefore use member names.
            Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.ExpensasRegistraComprasPor,
                                                           Publicos.ExpensasRegistraComprasPorEnum.AreaComun.ToString)
        End Get
    End Property

    Public Shared ReadOnly Property ExpensasPasajeMovimientoTomaComprobanteCompleto() As Boolean
        Get
            ' True only when the stored text equals Boolean.TrueString. The default passed is
            ' False.
            Return (New Parametros().GetValorPD(Entidades.Parametro.Parametros.ExpensasPasajeMovimientoTomaComprobanteCompleto.ToString,
                                                Boolean.FalseString) = (
                                                    Boolean.TrueString))
        End Get
    End Property

    Public Shared ReadOnly Property TipoTurnoParaRecepcion() As String
        Get
            ' The default is the single code "R".
            Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.TipoTurnoParaRecepcion.ToString, "R")
        End Get
    End Property
    Public Shared ReadOnly Property TipoTurnoParaSalida() As String
        Get
            ' The default is a comma-separated list of two codes, "S" and "SD". Callers receive
            ' the whole string and must split it themselves.
            Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.TipoTurnoParaSalida.ToString, "S,SD")
        End Get
    End Property

    Public Shared ReadOnly Property RetiroControlaDeudaCliente As Retiro.ControlaDeudaCliente
        Get
            ' NO is both the default stored text and the value handed to
            ' StringToEnum.
            Return New Parametros().GetValorPD(
                Entidades.Parametro.Parametros.RETIROCONTROLADEUDACLIENTE.ToString, Retiro.ControlaDeudaCliente.NO.ToString).
                StringToEnum(Of Retiro.ControlaDeudaCliente)(Retiro.ControlaDeudaCliente.NO)
        End Get
    End Property

    Public Shared ReadOnly Property RetiroControlaDeuda As Retiro.ControlaDeuda
        Get
            ' This follows the same pattern, with CLIENTE as both the default text and the
            ' value given to StringToEnum.
            Return New Parametros().GetValorPD(
                Entidades.Parametro.Parametros.RETIROCONTROLADEUDA.ToString, Retiro.ControlaDeuda.CLIENTE.ToString).
                StringToEnum(Of Retiro.ControlaDeuda)(Retiro.ControlaDeuda.CLIENTE)
        End Get
    End Property

    Public Shared ReadOnly Property CysabexSincroOdooToken As String
        Get
            ' The default is an empty string.
            Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CysabexSincroOdooToken.ToString, String.Empty)
        End Get
    End Property

    Public Shared ReadOnly Property CysabexSincroOdooTokenBaseURL As String
        Get
            ' The default is an empty string.
            Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CysabexSincroOdooTokenBaseURL.ToString, String.Empty)
        End Get
    End Property

#Region "Enums/Clases"
    ''' <summary>
    ''' Holds the billing settings for expensas, alquileres, inversionistas and liquido. Each
    ''' property reads its own parameter with a default.
    ''' </summary>
    Public Class CargosConceptos
        ''' <summary>
        ''' Members have no explicit values, so they number 0 to 6 in declared order. The defaults
        ''' below store the member name via ToString, so renaming a member breaks stored settings
        ''' that hold the old name.
        ''' </summary>
        Public Enum FechaFacturacionEnum
            <ComponentModel.Description("Fecha Actual")> FechaActual
            <ComponentModel.Description("Primer Día Período Actual")> PrimerDiaPeriodoActual
            <ComponentModel.Description("Último Día Período Actual")> UltimoDiaPeriodoActual
            <ComponentModel.Description("Primer Día Período Siguiente")> PrimerDiaPeriodoSiguiente
            <ComponentModel.Description("Último Día Período Siguiente")> UltimoDiaPeriodoSiguiente
            <ComponentModel.Description("Primer Día Período Anterior")> PrimerDiaPeriodoAnterior
            <ComponentModel.Description("Último Día Período Anterior")> UltimoDiaPeriodoAnterior
        End Enum
        ''' <summary>
        ''' The same naming rule applies here: PeriodoActual is 0 and PeriodoSiguiente is 1.
        ''' </summary>
        Public Enum PeriodoFacturacionEnum
            <ComponentModel.Description("Periodo Actual")> PeriodoActual
            <ComponentModel.Description("Período Siguiente")> PeriodoSiguiente
        End Enum
        Public Shared ReadOnly Property ExpensasImporteExpensas As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSAS.ToString, Entidades.Conceptos.EXPENSAS.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasImporteExpensasAdicionalEslora As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSASADICIONALESLORA.ToString, Entidades.Conceptos.EXPENSAS_ADICIONAL_ESLORA.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasImporteExpensasAdicionalAlturaTotal As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSASADICIONALALTURATOTAL.ToString, Entidades.Conceptos.EXPENSAS_ADICIONAL_ALTURA_TOTAL.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasImporteGastosAdministrativos As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEGASTOSADMINISTRATIVOS.ToString, Entidades.Conceptos.GTOS_ADMIN_EXPENSAS_SECO.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasImporteServicios As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTESERVICIOS.ToString, Entidades.Conceptos.EXPENSAS_SERVICIOS.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasFechaFactura As String
            Get
                ' The default is the last day of the current period.
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSEXPENSASFECHAFACTURA.ToString, FechaFacturacionEnum.UltimoDiaPeriodoActual.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasPeriodoFactura As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSEXPENSASPERIODOFACTURA.ToString, PeriodoFacturacionEnum.PeriodoActual.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasFormaPago As Integer
            Get
                ' The default is 0. CInt throws on text that is not numeric.
                Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSEXPENSASFORMAPAGO.ToString, "0"))
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresTipoComprobantes As String
            Get
                ' The default comprobante type is "ePRE-FACT".
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSALQUILERESTIPOCOMPROBANTE.ToString, "ePRE-FACT")
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoTipoComprobantes As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDOTIPOCOMPROBANTE.ToString, "LIQUIDO")
            End Get
        End Property
        Public Shared ReadOnly Property ExpensasTipoComprobantes As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSEXPENSASTIPOCOMPROBANTE.ToString, "FACT-CYO")
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresImporteAlquiler As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEALQUILER.ToString, Entidades.Conceptos.UTI_AMARRE.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresImporteExpensasAdicionalEslora As String
            Get
                ' Both rental surcharges default to the same UTI_AMARRE concept as the rental
                ' amount itself.
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEEXPENSASADICIONALESLORA.ToString, Entidades.Conceptos.UTI_AMARRE.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresImporteExpensasAdicionalAlturaTotal As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEEXPENSASADICIONALALTURATOTAL.ToString, Entidades.Conceptos.UTI_AMARRE.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresFechaFactura As String
            Get
                ' Rentals default to billing on the first day of the next period, while expensas
                ' and liquido default to the last day of the current one.
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSALQUILERESFECHAFACTURA.ToString, FechaFacturacionEnum.PrimerDiaPeriodoSiguiente.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresPeriodoFactura As String
            Get
                ' Rentals default to the next period, while expensas and liquido default to the
                ' current one.
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSALQUILERESPERIODOFACTURA.ToString, PeriodoFacturacionEnum.PeriodoSiguiente.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property AlquileresFormaPago() As Integer
            Get
                ' The default is 0. CInt throws on text that is not numeric.
                Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSALQUILERESFORMAPAGO.ToString, "0"))
            End Get
        End Property
        Public Shared ReadOnly Property InversionistasTipoComprobantes As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSINVERSIONISTASTIPOCOMPROBANTE.ToString, "ePRE-FACT-INV")
            End Get
        End Property
        Public Shared ReadOnly Property InversionistasFormaPago() As Integer
            Get
                ' The default is 0. CInt throws on text that is not numeric.
                Return CInt(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSINVERSIONISTASFORMAPAGO.ToString, "0"))
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoImporte As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTELIQUIDO.ToString, Entidades.Conceptos.LIQUIDO.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoFechaFactura As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDOFECHAFACTURA.ToString, FechaFacturacionEnum.UltimoDiaPeriodoActual.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property LiquidoPeriodoFactura As String
            Get
                Return New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDOPERIODOFACTURA.ToString, PeriodoFacturacionEnum.PeriodoActual.ToString)
            End Get
        End Property
        Public Shared ReadOnly Property GeneraItemGastosAdministrativosCero() As Boolean
            Get
                ' The comparison result goes through CStr and is converted back to Boolean on
                ' return, which Option Strict Off allows. The default passed is True.
                Return CSTR(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSGENERAITEMGASTOSADMINISTRATIVOSCERO.ToString, Boolean.TrueString) = Boolean.TrueString)
            End Get
        End Property
        Public Shared ReadOnly Property MuestraEmbarcacionEnfactura() As Boolean
            Get
                ' CBool converts the stored text directly, with True as the default. Text that is
                ' neither a Boolean nor a number throws InvalidCastException.
                Return CBool(New Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSMUESTRAEMBARCACIONENFACTURA, Boolean.TrueString))
            End Get
        End Property
        ''' <summary>
        ''' Indica si nosotros tenemos que emitir comprobante de venta y cobro de la reserva de lugares
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared ReadOnly Property ReservaDeBotadosEmiteComprobante As Boolean
            Get
                ' This is True only when the stored text equals Boolean.TrueString. The CBool
                ' around the comparison does not change the result.
                Return CBool(New Parametros().GetValorPD(Entidades.Parametro.Parametros.RESERVABOTADOSEMITECOMPROBANTE, Boolean.TrueString) = Boolean.TrueString)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The values -1, 0 and 1 are explicit, so reordering members keeps their numbers.
    ''' ExpensasRegistraComprasPor still stores the name.
    ''' </summary>
    Public Enum ExpensasRegistraComprasPorEnum
        <ComponentModel.Description("NoAplica")> NoAplica = -1
        <ComponentModel.Description("Área Común")> AreaComun = 0
        <ComponentModel.Description("Grupo de Camas")> GrupoCama = 1
    End Enum
    ''' <summary>
    ''' The values 0 to 5 are explicit. Member names are used as they stand.
    ''' </summary>
    Public Enum TodosEnum
        <ComponentModel.Description("Marcar Todos")> MararTodos = 0
        <ComponentModel.Description("Desmarcar Todos")> DesmarcarTodos = 1
        <ComponentModel.Description("Marcar Filtrados")> MarcarFiltrados = 2
        <ComponentModel.Description("Desmarcar Filtrados")> DesmarcarFiltrados = 3
        <ComponentModel.Description("Invertir Marcas Todos")> InvertirMarcasTodos = 4
        <ComponentModel.Description("Invertir Marcas Filtrados")> InvertirMarcasFiltrados = 5
    End Enum
#End Region

End Class
