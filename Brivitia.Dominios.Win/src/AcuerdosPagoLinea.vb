' Builds one fixed-width text record from an account number, an identifier, a period, an
' installment date and an amount. Each GetLinea call rebuilds the record in a buffer the instance
' keeps between calls. Subclasses can override GetLinea to change the layout.
Namespace Brivitia.Dominios.Win
    Public Class AcuerdosPagoLinea
        Protected _stb As New System.Text.StringBuilder

        Public Overridable Function GetLinea() As String
            With _stb
                ' The buffer is reused between calls, so it is cleared first; otherwise each
                ' record would also contain all earlier ones.
                .Length = 0
                ' Zero-padded to at least seven digits, so 4521 becomes 0004521; longer numbers
                ' are written in full.
                .AppendFormat(Cuenta.Cuenta.ToString("0000000"))
                ' At least three digits, so 7 gives 007.
                .AppendFormat(IdPromesaDePago.ToString("000"))
                ' Periodo and FechaCuota are copied as they are. Each must be set beforehand,
                ' because calling ToString on Nothing raises a NullReferenceException.
                .AppendFormat(Periodo.ToString())
                .AppendFormat(FechaCuota.ToString())
                ' importe already returns the absolute amount in hundredths, padded here to eight
                ' digits: -12.34 reads as 1234 and is written as 00001234.
                .AppendFormat(importe.ToString(New String("0"c, 8)))
            End With
            Return _stb.ToString
        End Function


        Private _Cuenta As Brivitia.Dominios.Entidades.Cuenta
        Public Property Cuenta As Brivitia.Dominios.Entidades.Cuenta
            Get
                ' Created lazily, so GetLinea can read Cuenta.Cuenta even when no account was
                ' assigned.
                If _Cuenta Is Nothing Then _Cuenta = New Brivitia.Dominios.Entidades.Cuenta()
                Return _Cuenta
            End Get
            Set(ByVal value As Brivitia.Dominios.Entidades.Cuenta)
                _Cuenta = value
            End Set
        End Property

        Private _idPromesaDePago As Long
        Public Property IdPromesaDePago As Long
            Get
                Return _idPromesaDePago
            End Get
            Set(ByVal value As Long)
                _idPromesaDePago = value
            End Set
        End Property

        Private _Periodo As String
        Public Property Periodo As String
            Get
                Return _Periodo
            End Get
            Set(ByVal value As String)
                _Periodo = value
            End Set
        End Property
        Private _importe As Decimal
        Public Property importe As Decimal
            Get
                ' The stored value keeps its sign; the getter scales it by 100 and drops the sign,
                ' so 12.5 reads back as 1250.
                Return Math.Abs(_importe * 100)
            End Get
            Set(ByVal value As Decimal)
                _importe = value
            End Set
        End Property
        Private _NumeroCuota As Short
        Public Property NumeroCuota As Short
            Get
                Return _NumeroCuota
            End Get
            Set(ByVal value As Short)
                _NumeroCuota = value
            End Set
        End Property
        Private _FechaCuota As String
        Public Property FechaCuota As String
            Get
                Return _FechaCuota
            End Get
            Set(ByVal value As String)
                _FechaCuota = value
            End Set
        End Property
        Private _FechaPago As Date
        Public Property FechaPago As Date
            Get
                Return _FechaPago
            End Get
            Set(ByVal value As Date)
                _FechaPago = value
            End Set
        End Property
        Private _idUsuario As String
        Public Property IdUsuario As String
            Get
                Return _idUsuario
            End Get
            Set(ByVal value As String)
                _idUsuario = value
            End Set
        End Property
        Private _idAlerta As Long?
        Public Property IdAlerta As Long?
            Get
                Return _idAlerta
            End Get
            Set(ByVal value As Long?)
                _idAlerta = value
            End Set
        End Property
    End Class
End Namespace
