' Formats one data record of the debit submission file as a fixed-width text line. Property
' setters store values as given, and the string getters cut values to their field widths. GetLinea
' can then pad them without shifting later columns. The file writer calls GetLinea once per entry,
' and it reuses a single buffer owned by the instance.
Imports System.Text

Public Class ArchivoDebitoPresentacionBSFDatos
    ''' <summary>
    ''' Buffer reused by every GetLinea call on this instance. GetLinea clears it before each use.
    ''' </summary>
    Private _stb As StringBuilder
    Private _sistema As Short
    ''' <summary>
    ''' Decimal holds the 22 digits the CBU is formatted to, which is more than a Long can.
    ''' </summary>
    Private _cbu As Decimal
    Private _codigoOperacion As Short
    Private _importe As Decimal
    Private _fechaImputacion As Date
    Private _nroComprobante As Long
    Private _cuit As Decimal
    Private _denominacionDeLaCuenta As String = String.Empty
    Private _referenciaUnivocaDebito As String = String.Empty
    Private _reverso As String = String.Empty
    Private _traceOriginal As String = String.Empty
    Public Sub New()
        _stb = New StringBuilder
    End Sub
    Public Property Sistema() As Short
        Get
            Return _sistema
        End Get
        Set(ByVal value As Short)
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
    Public Property CodigoOperacion() As Short
        Get
            Return _codigoOperacion
        End Get
        Set(ByVal value As Short)
            _codigoOperacion = value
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
    Public Property CUIT() As Decimal
        Get
            Return _cuit
        End Get
        Set(ByVal value As Decimal)
            _cuit = value
        End Set
    End Property
    Public Property DenominacionDeLaCuenta() As String
        Get
            ' Cut to the 16 characters of its field in GetLinea. Shorter values are padded there.
            If _denominacionDeLaCuenta.Length > 16 Then
                Return _denominacionDeLaCuenta.Substring(0, 16)
            Else
                Return _denominacionDeLaCuenta
            End If
        End Get
        Set(ByVal value As String)
            _denominacionDeLaCuenta = value
        End Set
    End Property
    Public Property ReferenciaUnivocaDebito() As String
        Get
            If _referenciaUnivocaDebito.Length > 15 Then
                Return _referenciaUnivocaDebito.Substring(0, 15)
            Else
                Return _referenciaUnivocaDebito
            End If

        End Get
        Set(ByVal value As String)
            _referenciaUnivocaDebito = value
        End Set
    End Property
    Public Property Reverso() As String
        Get
            ' Only the first character is kept because the field is one character wide. An empty
            ' value becomes a single blank in GetLinea.
            If _reverso.Length > 1 Then
                Return _reverso.Substring(0, 1)
            Else
                Return _reverso
            End If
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
    Public Function GetLinea() As String
        With _stb
            ' Resetting the length discards the previous call's text. Without it, each call would
            ' return all earlier lines joined together.
            .Length = 0
            .AppendFormat(Sistema.ToString("00"))
            ' Fixed four zeros between the system code and the CBU.
            .Append("0000")
            .Append(CBU.ToString("0000000000000000000000"))
            .Append(CodigoOperacion.ToString("00"))
            ' Same encoding as the header total: 14 digits with three implied decimals. For
            ' example, 250.75 gives "00000000250750".
            .Append(Importe.ToString("00000000000.000").Replace(",", "").Replace(".", ""))
            .Append(FechaImputacion.ToString("yyyyMMdd"))
            .Append(NroComprobante.ToString("0000000000"))
            .Append(CUIT.ToString("00000000000"))
            .Append(DenominacionDeLaCuenta.PadRight(16))
            .Append(ReferenciaUnivocaDebito.PadRight(15))
            .Append(Reverso.PadRight(1))
            .Append(TraceOriginal.PadRight(15))
            ' The widths 2+4+22+2+14+8+10+11+16+15+1+15 add up to 120, and 105 blanks make the
            ' 225-character record that matches the header length.
            .Append("".PadRight(105))
        End With
        Return _stb.ToString
    End Function

End Class
