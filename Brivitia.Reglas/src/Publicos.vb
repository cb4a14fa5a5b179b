Imports Brivitia.Datos

''' <summary>
''' Datos de la empresa y opciones generales, leídos de los parámetros en cada acceso.
''' </summary>
Public Class Publicos
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Publicos"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Fecha de la factura respecto del período que se factura; el nombre es el valor guardado.
    ''' </summary>
    Public Enum FechaFacturacionEnum
        ElDiaDeEmision
        ElPrimerDiaDelPeriodo
        ElUltimoDiaDelPeriodo
        ElPrimerDiaDelPeriodoAnterior
        ElUltimoDiaDelPeriodoAnterior
        ElPrimerDiaDelPeriodoSiguiente
        ElUltimoDiaDelPeriodoSiguiente
    End Enum

    ''' <summary>
    ''' Período que se factura; el nombre es el valor guardado.
    ''' </summary>
    Public Enum PeriodoFacturacionEnum
        PeriodoActual
        PeriodoDeLiquidacion
        PeriodoSiguiente
    End Enum

    ''' <summary>
    ''' Id de esta aplicación en el calendario de turnos compartido (parámetro IDAplicacionSinergia, 0 si no hay).
    ''' </summary>
    Public Shared ReadOnly Property IDAplicacionSinergia As Integer
        Get
            Return Integer.Parse(New Parametros().GetValorPD("IDAplicacionSinergia", "0"))
        End Get
    End Property

    ''' <summary>
    ''' Opciones de la facturación, leídas de los parámetros en cada acceso.
    ''' </summary>
    Public Class Facturacion

        ''' <summary>Si el saldo de cuenta corriente suma los cheques de terceros en cartera.</summary>
        Public Shared ReadOnly Property FacturacionSaldoCtaCteIncluyeCh3ros As Boolean
            Get
                Return Boolean.Parse(New Parametros().GetValorPD("FacturacionSaldoCtaCteIncluyeCh3ros", Boolean.FalseString))
            End Get
        End Property

        ''' <summary>Importe desde el que una factura a consumidor final pide el documento del cliente.</summary>
        Public Shared ReadOnly Property FacturacionControlaTopeCF As Decimal
            Get
                Return Decimal.Parse(New Parametros().GetValorPD("FacturacionControlaTopeCF", "0"), Globalization.CultureInfo.InvariantCulture)
            End Get
        End Property

        ''' <summary>Si una factura a consumidor final controla el documento del cliente.</summary>
        Public Shared ReadOnly Property FacturacionControlaDNIClienteConsumidorFinal As Boolean
            Get
                Return Boolean.Parse(New Parametros().GetValorPD("FacturacionControlaDNIClienteConsumidorFinal", Boolean.FalseString))
            End Get
        End Property

        ''' <summary>Si el saldo que se imprime cuenta la hora de los comprobantes además del día.</summary>
        Public Shared ReadOnly Property SaldoContemplaHora As Boolean
            Get
                Return Boolean.Parse(New Parametros().GetValorPD("SaldoContemplaHora", Boolean.FalseString))
            End Get
        End Property

        ''' <summary>Si el saldo que se imprime es el de hoy (si no, el de la fecha del comprobante).</summary>
        Public Shared ReadOnly Property SaldoTomaActualAlImprimir As Boolean
            Get
                Return Boolean.Parse(New Parametros().GetValorPD("SaldoTomaActualAlImprimir", Boolean.FalseString))
            End Get
        End Property

        Public Class Impresion
            ''' <summary>Si el comprobante impreso muestra el saldo del cliente.</summary>
            Public Shared ReadOnly Property MuestraSaldoImpresion As Boolean
                Get
                    Return Boolean.Parse(New Parametros().GetValorPD("MuestraSaldoImpresion", Boolean.FalseString))
                End Get
            End Property
        End Class

        Public Class Redondeo
            ''' <summary>Decimales a los que se redondea el precio de cada línea.</summary>
            Public Shared ReadOnly Property FacturacionDecimalesRedondeoEnPrecio As Integer
                Get
                    Return Integer.Parse(New Parametros().GetValorPD("FacturacionDecimalesRedondeoEnPrecio", "2"))
                End Get
            End Property

            ''' <summary>Decimales con que se imprime el precio de cada línea.</summary>
            Public Shared ReadOnly Property FacturacionDecimalesEnPrecio As Integer
                Get
                    Return Integer.Parse(New Parametros().GetValorPD("FacturacionDecimalesEnPrecio", "2"))
                End Get
            End Property

            ''' <summary>Decimales con que se imprime el total de cada línea.</summary>
            Public Shared ReadOnly Property FacturacionDecimalesEnTotalXProducto As Integer
                Get
                    Return Integer.Parse(New Parametros().GetValorPD("FacturacionDecimalesEnTotalXProducto", "2"))
                End Get
            End Property
        End Class

    End Class

    Public Class CtaCte
        ''' <summary>
        ''' Si la cuenta corriente de cada cliente se lleva por separado (por defecto sí).
        ''' </summary>
        Public Shared ReadOnly Property CtaCteClientesSeparar As Boolean
            Get
                Return Boolean.Parse(New Parametros().GetValorPD("CtaCteClientesSeparar", Boolean.TrueString))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Nombre de la empresa; queda también en Brivitia.Entidades.Publicos.NombreEmpresa.
    ''' </summary>
    Public Shared ReadOnly Property NombreEmpresa As String
        Get
            Dim nombre As String = New Parametros().GetValor("NombreEmpresa")
            Brivitia.Entidades.Publicos.NombreEmpresa = nombre
            Return nombre
        End Get
    End Property

    Public Shared ReadOnly Property NombreFantasia As String
        Get
            Return New Parametros().GetValor("NombreFantasia")
        End Get
    End Property

    Public Shared ReadOnly Property DireccionEmpresa As String
        Get
            Return New Parametros().GetValor("DireccionEmpresa")
        End Get
    End Property

    Public Shared ReadOnly Property DescripcionAdicionalEmpresa As String
        Get
            Return New Parametros().GetValor("DescripcionAdicionalEmpresa")
        End Get
    End Property

    Public Shared ReadOnly Property TipoDocumentoCliente As String
        Get
            Return New Parametros().GetValor("TipoDocumentoCliente")
        End Get
    End Property

    Public Shared ReadOnly Property TipoDocumentoProveedor As String
        Get
            Return New Parametros().GetValor("TipoDocumentoProveedor")
        End Get
    End Property

    ''' <summary>
    ''' Categoría fiscal de la empresa (número de CategoriasFiscales).
    ''' </summary>
    Public Shared ReadOnly Property CategoriaFiscalEmpresa As Short
        Get
            Return Short.Parse(New Parametros().GetValor("CategoriaFiscalEmpresa"))
        End Get
    End Property

    Public Shared ReadOnly Property TieneModuloContabilidad As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValorPD("TieneModuloContabilidad", Boolean.FalseString))
        End Get
    End Property

    Public Shared ReadOnly Property PasajeComprasIncluyeImpuestos As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValorPD("PasajeComprasIncluyeImpuestos", Boolean.FalseString))
        End Get
    End Property

    Public Shared ReadOnly Property EnviaMailComprobanteElectronico As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValorPD("EnviaMailComprobanteElectronico", Boolean.FalseString))
        End Get
    End Property

    ''' <summary>
    ''' Tamaño máximo de las imágenes que se guardan.
    ''' </summary>
    Public Shared ReadOnly Property TamañoMaximoImagenes As Integer
        Get
            Return Integer.Parse(New Parametros().GetValor("TamañoMaximoImagenes"))
        End Get
    End Property

    ''' <summary>
    ''' Período aaaamm vigente de las cuotas de los socios.
    ''' </summary>
    Public Shared ReadOnly Property SociosPeriodoActual As Long
        Get
            Return Long.Parse(New Parametros().GetValorPD("SOCIOS_PERIODO_RECIBOS", "201004"))
        End Get
    End Property

    ''' <summary>
    ''' Si los cargos generan un comprobante por cada ítem (sólo el texto True exacto lo activa).
    ''' </summary>
    Public Shared ReadOnly Property CargosGenerarComprobantePorItem As Boolean
        Get
            Return New Parametros().GetValorPD("CUOTASGENERARCOMPROBANTEPORITEM", Boolean.FalseString) = Boolean.TrueString
        End Get
    End Property

    ''' <summary>
    ''' Ancho declarado de la columna campo de la tabla.
    ''' </summary>
    Public Function GetAnchoCampo(ByVal tabla As String, ByVal campo As String) As Integer
        Return EjecutaConConexion(Function() New SqlServer.Comunes(da).GetAnchoCampo(tabla, campo))
    End Function

    ''' <summary>
    ''' True si la CUIT tiene 11 dígitos y su dígito verificador es correcto (pesos 5,4,3,2,7,6,5,4,3,2).
    ''' </summary>
    Public Shared Function EsCuitValido(ByVal cuit As String) As Boolean
        If cuit Is Nothing OrElse cuit.Length <> 11 OrElse Not cuit.All(Function(c) Char.IsDigit(c)) Then Return False
        Dim pesos() As Integer = {5, 4, 3, 2, 7, 6, 5, 4, 3, 2, 1}
        Dim suma As Integer = 0
        For i As Integer = 0 To 10
            suma += (AscW(cuit(i)) - AscW("0"c)) * pesos(i)
        Next
        Return suma Mod 11 = 0
    End Function

End Class
