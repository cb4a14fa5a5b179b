''' <summary>
''' One 225-character response line. Columns 0-119 repeat the presentation detail layout, and
''' columns 120-224 hold the bank's result for that debit.
''' </summary>
Public Class ArchivoDebitoRespuestaDatoBSF
    ''' <summary>
    ''' Two-digit code from columns 0-1. It is parsed as a number, so leading zeros are not kept.
    ''' </summary>
    Private _sistema As Integer
    ''' <summary>
    ''' Held as Decimal because a 22-digit CBU is longer than the 19 digits a Long can hold. Decimal
    ''' holds up to 28 digits, so any all-digit value fits. The parse drops leading zeros.
    ''' </summary>
    Private _cbu As Decimal
    Private _codigoDeOperacion As Integer
    Private _importe As Decimal
    Private _fechaImputacion As Date
    ''' <summary>
    ''' Ten digits can go past Integer's maximum of 2,147,483,647, so a Long is used.
    ''' </summary>
    Private _nroComprobante As Long
    Private _cuit As Long
    Private _denominacionDeLaCuenta As String
    ''' <summary>
    ''' The text fields from here through _traceOriginal are copied exactly from fixed-width
    ''' columns, trailing spaces included.
    ''' </summary>
    Private _referenciaUnivocaDebito As String
    Private _reverso As String
    Private _traceOriginal As String
    ''' <summary>
    ''' Two-digit code from columns 120-121. DestinoDelDebitoDenominacion turns it into a name.
    ''' </summary>
    Private _destinoDelDebito As Integer
    ''' <summary>
    ''' Three-digit code from columns 122-124. It is stored as a number, so "000" becomes 0.
    ''' </summary>
    Private _codigoDeRechazo As Integer
    Private _descripcionDeRechazo As String
    Private _trace As String
    Private _traceDeCamara As String
    ''' <summary>
    ''' Holds yyyyMMdd digits as one Integer. The digits run year, month, day, so numeric order
    ''' matches date order for nonzero values.
    ''' </summary>
    Private _fechaRealDeImputacion As Integer
    Private _empresa As Integer
    Private _convenio As Integer
    Private _fechaDeArchivo As Date
    Private _nroDeArchivo As Integer
    Private _observaciones As String
    Public Property Sistema() As Integer
        Get
            Return _sistema
        End Get
        Set(ByVal value As Integer)
            _sistema = value
        End Set
    End Property
    Public Property CBU() As Decimal
        Get
            Return _cbu
        End Get
        Set(ByVal value As Decimal)
            _cbu = value
        End Set
    End Property
    Public Property CodigoDeOperacion() As Integer
        Get
            Return _codigoDeOperacion
        End Get
        Set(ByVal value As Integer)
            _codigoDeOperacion = value
        End Set
    End Property
    Public Property Importe() As Decimal
        Get
            Return _importe
        End Get
        Set(ByVal value As Decimal)
            _importe = value
        End Set
    End Property
    Public Property FechaImputacion() As Date
        Get
            Return _fechaImputacion
        End Get
        Set(ByVal value As Date)
            _fechaImputacion = value
        End Set
    End Property
    Public Property NroComprobante() As Long
        Get
            Return _nroComprobante
        End Get
        Set(ByVal value As Long)
            _nroComprobante = value
        End Set
    End Property
    Public Property CUIT() As Long
        Get
            Return _cuit
        End Get
        Set(ByVal value As Long)
            _cuit = value
        End Set
    End Property
    Public Property DenominacionDeLaCuenta() As String
        Get
            Return _denominacionDeLaCuenta
        End Get
        Set(ByVal value As String)
            _denominacionDeLaCuenta = value
        End Set
    End Property
    Public Property ReferenciaUnivocaDebito() As String
        Get
            Return _referenciaUnivocaDebito
        End Get
        Set(ByVal value As String)
            _referenciaUnivocaDebito = value
        End Set
    End Property
    Public Property Reverso() As String
        Get
            Return _reverso
        End Get
        Set(ByVal value As String)
            _reverso = value
        End Set
    End Property
    Public Property TraceOriginal() As String
        Get
            Return _traceOriginal
        End Get
        Set(ByVal value As String)
            _traceOriginal = value
        End Set
    End Property
    Public Property DestinoDelDebito() As Integer
        Get
            Return _destinoDelDebito
        End Get
        Set(ByVal value As Integer)
            _destinoDelDebito = value
        End Set
    End Property
    ''' <summary>
    ''' Computed on each read from _destinoDelDebito, with no setter. Setting DestinoDelDebito later
    ''' changes the name this returns.
    ''' </summary>
    Public ReadOnly Property DestinoDelDebitoDenominacion() As String
        Get
            ' Only codes 1, 2 and 20 have a name. Any other code gives an empty string.
            Select Case _destinoDelDebito
                Case 1
                    Return "Cta.Cte.NBSF"
                Case 2
                    Return "Caja de Ahorro NBSF"
                Case 20
                    Return "SNP"
                Case Else
                    Return ""
            End Select
        End Get
    End Property
    Public Property CodigoDeRechazo() As Integer
        Get
            Return _codigoDeRechazo
        End Get
        Set(ByVal value As Integer)
            _codigoDeRechazo = value
        End Set
    End Property
    Public Property DescripcionDeRechazo() As String
        Get
            Return _descripcionDeRechazo
        End Get
        Set(ByVal value As String)
            _descripcionDeRechazo = value
        End Set
    End Property
    Public Property Trace() As String
        Get
            Return _trace
        End Get
        Set(ByVal value As String)
            _trace = value
        End Set
    End Property
    Public Property TraceDeCamara() As String
        Get
            Return _traceDeCamara
        End Get
        Set(ByVal value As String)
            _traceDeCamara = value
        End Set
    End Property
    Public Property FechaRealDeImputacion() As Integer
        Get
            Return _fechaRealDeImputacion
        End Get
        Set(ByVal value As Integer)
            _fechaRealDeImputacion = value
        End Set
    End Property
    Public Property Empresa() As Integer
        Get
            Return _empresa
        End Get
        Set(ByVal value As Integer)
            _empresa = value
        End Set
    End Property
    Public Property Convenio() As Integer
        Get
            Return _convenio
        End Get
        Set(ByVal value As Integer)
            _convenio = value
        End Set
    End Property
    Public Property FechaDeArchivo() As Date
        Get
            Return _fechaDeArchivo
        End Get
        Set(ByVal value As Date)
            _fechaDeArchivo = value
        End Set
    End Property
    Public Property NroDeArchivo() As Integer
        Get
            Return _nroDeArchivo
        End Get
        Set(ByVal value As Integer)
            _nroDeArchivo = value
        End Set
    End Property
    Public Property Observaciones() As String
        Get
            Return _observaciones
        End Get
        Set(ByVal value As String)
            _observaciones = value
        End Set
    End Property
    ''' <summary>
    ''' Returns a new object and leaves this instance unchanged. The line must be at least 225
    ''' characters or Substring throws ArgumentOutOfRangeException. Text fields keep their padding
    ''' spaces, so trim before comparing.
    ''' </summary>
    Public Function GetDato(ByVal linea As String) As ArchivoDebitoRespuestaDatoBSF
        ' A fresh instance is filled and returned. GetDato can therefore be called on any
        ' instance, even an empty one, and its results stay independent of each other.
        Dim resp As New ArchivoDebitoRespuestaDatoBSF

        ' Under its default style, Integer.Parse accepts surrounding spaces and a leading sign.
        ' Any other non-digit throws FormatException, and that stops the parse of the whole line.
        resp.Sistema = Integer.Parse(linea.Substring(0, 2))
        ' Columns 2-5 are skipped because they hold the zeros written after Sistema in the
        ' presentation line.
        resp.CBU = Decimal.Parse(linea.Substring(6, 22))
        ' Two digits from columns 28-29. Importe starts right after them at column 30.
        resp.CodigoDeOperacion = Integer.Parse(linea.Substring(28, 2))
        ' Same thousandths encoding as the presentation file: "00000001234500" -> 1234.5.
        resp.Importe = Decimal.Parse(linea.Substring(30, 14)) / 1000
        ' Columns 44-51 are read as yyyy, MM and dd. New Date throws ArgumentOutOfRangeException
        ' for an impossible date, so an all-zero field fails here, unlike FechaRealDeImputacion.
        resp.FechaImputacion = New Date(Integer.Parse(linea.Substring(44, 4)), Integer.Parse(linea.Substring(48, 2)), Integer.Parse(linea.Substring(50, 2)))
        ' 10 digits, read as Long as the presentation file writes it.
        resp.NroComprobante = Long.Parse(linea.Substring(52, 10))
        ' 11 digits always fit in a Long.
        resp.CUIT = Long.Parse(linea.Substring(62, 11))
        ' Columns 73-88, padding kept.
        resp.DenominacionDeLaCuenta = linea.Substring(73, 16)
        ' Columns 89-103, 15 characters, stored untrimmed.
        resp.ReferenciaUnivocaDebito = linea.Substring(89, 15)
        ' The single character at column 104, stored as a string rather than parsed.
        resp.Reverso = linea.Substring(104, 1)
        resp.TraceOriginal = linea.Substring(105, 15)
        ' Result fields begin at column 120, right after TraceOriginal.
        resp.DestinoDelDebito = Integer.Parse(linea.Substring(120, 2))
        ' Three digits at columns 122-124. DescripcionDeRechazo follows at once at column 125.
        resp.CodigoDeRechazo = Integer.Parse(linea.Substring(122, 3))
        resp.DescripcionDeRechazo = linea.Substring(125, 30)
        resp.Trace = linea.Substring(155, 15)
        ' Columns 170-184. Trace and TraceDeCamara are separate 15-character fields side by side,
        ' both untrimmed.
        resp.TraceDeCamara = linea.Substring(170, 15)
        ' Kept as the raw yyyyMMdd number, not as a Date, so an all-zero field parses as 0 and
        ' does not throw.
        resp.FechaRealDeImputacion = Integer.Parse(linea.Substring(185, 8))
        ' Empresa and Convenio are consecutive four-digit fields, at columns 193-196 and 197-200.
        resp.Empresa = Integer.Parse(linea.Substring(193, 4))
        resp.Convenio = Integer.Parse(linea.Substring(197, 4))
        ' Date of the presented file, in yyyyMMdd at columns 201-208. An impossible date throws.
        resp.FechaDeArchivo = New Date(Integer.Parse(linea.Substring(201, 4)), Integer.Parse(linea.Substring(205, 2)), Integer.Parse(linea.Substring(207, 2)))
        ' Six digits at columns 209-214, at most 999,999, well inside the Integer range.
        resp.NroDeArchivo = Integer.Parse(linea.Substring(209, 6))
        ' Ends at column 224, the last column of the 225-character line.
        resp.Observaciones = linea.Substring(215, 10)
        Return resp
    End Function
End Class
