' Holds one installment of a payment agreement for a fine and renders it as a text record.
' GetLinea joins the fine's Rebeldia as six digits, the installment number, FechaCuota as stored,
' and the amount in cents padded to eight digits. The other properties are kept on the object but
' are not written to the record.
Imports System.Text

Namespace Brivitia.Dominios.Win
Public Class AcuerdosMultasPagoLinea

    Protected _stb As New StringBuilder
    Private _Multa As Entidades.Multa
    Private _idPromesaDePago As Long
    Private _importe As Decimal
    Private _NumeroCuota As Short
    Private _FechaCuota As String
    Private _FechaPago As Date
    Private _idUsuario As String
    Private _idAlerta As Long?

    Public Overridable Function GetLinea() As String
        With _stb
            ' Clearing the shared buffer stops each record from carrying the text of the previous
            ' call.
            .Length = 0

            .AppendFormat(Me.Multa.Rebeldia.ToString("000000"))
            ' Format "0" adds no padding, so installment 12 takes two characters and the record
            ' width varies.
            .AppendFormat(NumeroCuota.ToString("0"))
            ' FechaCuota must be set first, because its text goes in unchanged.
            .AppendFormat(FechaCuota.ToString)
            .AppendFormat(Me.importe.ToString(New String("0"c, 8)))
        End With
        Return _stb.ToString
    End Function

    Public Property Multa() As Entidades.Multa
        Get
            ' The fine is created on first read so GetLinea can always reach Rebeldia.
            If _Multa Is Nothing Then
                _Multa = New Entidades.Multa()
            End If
            Return _Multa
        End Get
        Set(ByVal value As Entidades.Multa)
            _Multa = value
        End Set
    End Property
    Public Property IdPromesaDePago() As Long
        Get
            Return _idPromesaDePago
        End Get
        Set(ByVal value As Long)
            _idPromesaDePago = value
        End Set
    End Property

    Public Property importe() As Decimal
        Get
            ' The stored amount becomes unsigned cents: -12.5 reads as 1250, which GetLinea writes
            ' as 00001250.
            Return Math.Abs(_importe * 100)
        End Get
        Set(ByVal value As Decimal)
            _importe = value
        End Set
    End Property

    Public Property NumeroCuota() As Short
        Get
            Return _NumeroCuota
        End Get
        Set(ByVal value As Short)
            _NumeroCuota = value
        End Set
    End Property

    Public Property FechaCuota() As String
        Get
            Return _FechaCuota
        End Get
        Set(ByVal value As String)
            _FechaCuota = value
        End Set
    End Property

    Public Property FechaPago() As Date
        Get
            Return _FechaPago
        End Get
        Set(ByVal value As Date)
            _FechaPago = value
        End Set
    End Property

    Public Property IdUsuario() As String
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As String)
            _idUsuario = value
        End Set
    End Property

    Public Property IdAlerta() As Long?
        Get
            Return _idAlerta
        End Get
        Set(ByVal value As Long?)
            _idAlerta = value
        End Set
    End Property

End Class
End Namespace
