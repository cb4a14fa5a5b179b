''' <summary>
''' One DATOS line of the settlement file. GetDato reads up to column 229, so the line must be at
''' least 230 characters.
''' </summary>
Public Class DatosRendicionBSF
    ''' <summary>
    ''' Set from the first 8 columns with Trim applied, so an all-space field becomes an empty
    ''' string.
    ''' </summary>
    Private _datosRelleno As String
    Private _codigoBCRA As Integer
    Private _codigoTerminalSAM As Integer
    Private _relleno As String
    Private _codigoSucursalSAM As Integer
    Private _nroSecuenciaOn As Integer
    Private _transaccion As Integer
    ''' <summary>
    ''' Holds a label chosen from the two-character code at columns 48-49, not the code itself.
    ''' </summary>
    Private _codigoOperacion As String
    Private _codigoEnte As Integer
    Private _codigoDeServicio As String
    Private _nombreSocio As String
    Private _importe As Decimal
    Private _fechaPago As Date
    ''' <summary>
    ''' Holds a label ("Pesos" or "Dolares") chosen from column 110, not the raw digit.
    ''' </summary>
    Private _moneda As String
    Private _codigoCajero As Integer
    ''' <summary>
    ''' Short is enough because the field is three digits, at most 999.
    ''' </summary>
    Private _codigoSeguridad As Short
    Private _fechaPrimerVencimiento As Date
    Public Property DatosRelleno() As String
        Get
            Return _datosRelleno
        End Get
        Set(ByVal value As String)
            _datosRelleno = value
        End Set
    End Property
    Public Property CodigoBCRA() As Integer
        Get
            Return _codigoBCRA
        End Get
        Set(ByVal value As Integer)
            _codigoBCRA = value
        End Set
    End Property
    Public Property CodigoTerminalSAM() As Integer
        Get
            Return _codigoTerminalSAM
        End Get
        Set(ByVal value As Integer)
            _codigoTerminalSAM = value
        End Set
    End Property
    Public Property Relleno() As String
        Get
            Return _relleno
        End Get
        Set(ByVal value As String)
            _relleno = value
        End Set
    End Property
    Public Property CodigoSucursalSAM() As Integer
        Get
            Return _codigoSucursalSAM
        End Get
        Set(ByVal value As Integer)
            _codigoSucursalSAM = value
        End Set
    End Property
    Public Property NroSecuenciaOn() As Integer
        Get
            Return _nroSecuenciaOn
        End Get
        Set(ByVal value As Integer)
            _nroSecuenciaOn = value
        End Set
    End Property
    Public Property Transaccion() As Integer
        Get
            Return _transaccion
        End Get
        Set(ByVal value As Integer)
            _transaccion = value
        End Set
    End Property
    Public Property CodigoOperacion() As String
        Get
            Return _codigoOperacion
        End Get
        Set(ByVal value As String)
            _codigoOperacion = value
        End Set
    End Property
    Public Property CodigoEnte() As Integer
        Get
            Return _codigoEnte
        End Get
        Set(ByVal value As Integer)
            _codigoEnte = value
        End Set
    End Property
    Public Property CodigoDeServicio() As String
        Get
            Return _codigoDeServicio
        End Get
        Set(ByVal value As String)
            _codigoDeServicio = value
        End Set
    End Property
    ''' <summary>
    ''' Parsed on every read. Long.Parse allows surrounding spaces, but the 19-character field can
    ''' exceed the Long range and throw OverflowException. Non-digits throw FormatException.
    ''' </summary>
    Public ReadOnly Property NroDocSocio() As Long
        Get
            Return Long.Parse(CodigoDeServicio)
        End Get
    End Property
    Public Property NombreSocio() As String
        Get
            Return _nombreSocio
        End Get
        Set(ByVal value As String)
            _nombreSocio = value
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
    Public Property FechaPago() As Date
        Get
            Return _fechaPago
        End Get
        Set(ByVal value As Date)
            _fechaPago = value
        End Set
    End Property
    Public Property Moneda() As String
        Get
            Return _moneda
        End Get
        Set(ByVal value As String)
            _moneda = value
        End Set
    End Property
    Public Property CodigoCajero() As Integer
        Get
            Return _codigoCajero
        End Get
        Set(ByVal value As Integer)
            _codigoCajero = value
        End Set
    End Property
    Public Property CodigoSeguridad() As Short
        Get
            Return _codigoSeguridad
        End Get
        Set(ByVal value As Short)
            _codigoSeguridad = value
        End Set
    End Property
    Public Property FechaPrimerVencimiento() As Date
        Get
            Return _fechaPrimerVencimiento
        End Get
        Set(ByVal value As Date)
            _fechaPrimerVencimiento = value
        End Set
    End Property
    ''' <summary>
    ''' Builds and returns a new instance from one fixed-width line, leaving the caller's instance
    ''' untouched. Fields are read left to right, and the first Parse that fails throws, so no
    ''' partly filled result comes back.
    ''' </summary>
    Public Function GetDato(ByVal linea As String) As DatosRendicionBSF

        Dim resp As New DatosRendicionBSF
        With resp
            ' Only this field is trimmed. Relleno and CodigoDeServicio keep their spaces.
            .DatosRelleno = linea.Substring(0, 8).Trim
            ' Columns 8-11. Integer.Parse allows surrounding spaces and a sign, and anything else
            ' throws FormatException.
            .CodigoBCRA = Integer.Parse(linea.Substring(8, 4))
            ' Column 12 is skipped between CodigoBCRA and CodigoTerminalSAM.
            .CodigoTerminalSAM = Integer.Parse(linea.Substring(13, 5))
            ' The raw 10 characters of columns 18-27, spaces kept.
            .Relleno = linea.Substring(18, 10)
            .CodigoSucursalSAM = Integer.Parse(linea.Substring(28, 4))
            ' Eight digits at columns 32-39, at most 99,999,999, which fits in an Integer. The
            ' same holds for Transaccion at columns 40-47.
            .NroSecuenciaOn = Integer.Parse(linea.Substring(32, 8))
            .Transaccion = Integer.Parse(linea.Substring(40, 8))
            ' Codes other than A3, A2 and A5 leave CodigoOperacion as Nothing. Columns 50-53 are
            ' not read.
            Select Case linea.Substring(48, 2)
                Case "A3"
                    .CodigoOperacion = "Efectivo"
                Case "A2"
                    .CodigoOperacion = "Cheque V. impuestos"

                Case "A5"
                    .CodigoOperacion = "Cheque Común"
            End Select
            ' Columns 54-57, right after the four unread columns that follow the operation code.
            .CodigoEnte = Integer.Parse(linea.Substring(54, 4))
            ' Columns 58-76, untrimmed. NroDocSocio parses this text each time it is read, so a
            ' non-numeric value only fails when that property is used, not during GetDato.
            .CodigoDeServicio = linea.Substring(58, 19)
            ' 11 digits in hundredths: "00000123450" -> 1234.5.
            .Importe = Decimal.Parse(linea.Substring(77, 11)) / 100
            ' Any value other than "0" or "1" leaves Moneda as Nothing.
            Select Case linea.Substring(110, 1)
                Case "0"
                    .Moneda = "Pesos"
                Case "1"
                    .Moneda = "Dolares"
            End Select
            ' Columns 88-109, between Importe and Moneda, are not read. CodigoCajero is four
            ' digits at columns 111-114.
            .CodigoCajero = Integer.Parse(linea.Substring(111, 4))
            ' Three digits from columns 120-122, after unread columns 115-119. Short.Parse throws
            ' OverflowException only above 32,767, which three digits cannot reach.
            .CodigoSeguridad = Short.Parse(linea.Substring(120, 3))
            ' FechaPago is YYMMDD at columns 224-229, after unread columns 123-223.
            ' ToFourDigitYear places the two-digit year in the century window set by the invariant
            ' calendar's TwoDigitYearMax. New Date then throws ArgumentOutOfRangeException for
            ' month 0, day 0 or a day past the end of the month.
            .FechaPago = New Date(System.Globalization.CultureInfo.InvariantCulture.Calendar.ToFourDigitYear(Integer.Parse(linea.Substring(224, 2))), Integer.Parse(linea.Substring(226, 2)), Integer.Parse(linea.Substring(228, 2)))
        End With
        Return resp

    End Function


End Class
