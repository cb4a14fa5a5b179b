' Turns a comma-separated payment response file into a list of ArchivoPagoAInversionistasRespuesta
' records. GetInfo skips the first line as a header and hands each later line to GetDato, which
' splits the line into 17 positional fields and parses them. Several text properties store the
' full value but return it cut to a fixed maximum length when read.
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports System.IO

Public Class ArchivoPagoAInversionistasRespuesta

    ''' <summary>
    ''' Backing fields for the truncating properties; the setters store the whole text, and only the
    ''' getters apply the length limit.
    ''' </summary>
    Private _Estado As String
    Private _Beneficiario As String
    Private _OrdenAlterna As String
    Private _SucursalPago As String
    Private _CodOpgCliente As String
    Private _ModalidadPago As String
    Private _Firmantes As String

    Public Property Envio As Long
    Public Property Id As Long
    Public Property Estado As String
        Get
            ' Reads return at most 40 characters, so a 50-character status comes back as its first
            ' 40.
            If _Estado.Length > 40 Then
                Return _Estado.Substring(0, 40)
            Else
                Return _Estado
            End If
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    Public Property FechaIngreso As DateTime
    Public Property Beneficiario As String
        Get
            If _Beneficiario.Length > 40 Then
                Return _Beneficiario.Substring(0, 40)
            Else
                Return _Beneficiario
            End If
        End Get
        Set(value As String)
            _Beneficiario = value
        End Set
    End Property

    Public Property OrdenAlterna As String
        Get
            If _OrdenAlterna.Length > 40 Then
                Return _OrdenAlterna.Substring(0, 40)
            Else
                Return _OrdenAlterna
            End If
        End Get
        Set(value As String)
            _OrdenAlterna = value
        End Set
    End Property

    Public Property SucursalPago As String
        Get
            ' The branch office limit is 35 characters, shorter than the 40 used by most other
            ' text fields.
            If _SucursalPago.Length > 35 Then
                Return _SucursalPago.Substring(0, 35)
            Else
                Return _SucursalPago
            End If
        End Get
        Set(value As String)
            _SucursalPago = value
        End Set
    End Property

    Public Property CodOpgCliente As String
        Get
            ' The client code is capped at 30 characters.
            If _CodOpgCliente.Length > 30 Then
                Return _CodOpgCliente.Substring(0, 30)
            Else
                Return _CodOpgCliente
            End If
        End Get
        Set(value As String)
            _CodOpgCliente = value
        End Set
    End Property

    Public Property CtaDebito As Long
    ''' <summary>
    ''' Filled with TryParse in GetDato, so a value that cannot be parsed leaves this at 0 instead
    ''' of stopping the load.
    ''' </summary>
    Public Property CtaPago As UInt64

    Public Property ModalidadPago As String
        Get
            If _ModalidadPago.Length > 40 Then
                Return _ModalidadPago.Substring(0, 40)
            Else
                Return _ModalidadPago
            End If
        End Get
        Set(value As String)
            _ModalidadPago = value
        End Set
    End Property

    Public Property FechaPago As DateTime
    Public Property FechaPagoDif As DateTime
    Public Property NroCheque As Integer
    Public Property ImportePago As Decimal
    Public Property Firmantes As String
        Get
            ' The signers text is capped at 32 characters.
            If _Firmantes.Length > 32 Then
                Return _Firmantes.Substring(0, 32)
            Else
                Return _Firmantes
            End If
        End Get
        Set(value As String)
            _Firmantes = value
        End Set
    End Property

    Public Property NroRecibo As Long

    Public Function GetInfo( _
                            ByVal archivoFisico As System.IO.StreamReader) _
                            As List(Of ArchivoPagoAInversionistasRespuesta)

        Dim linea As String
        Dim lIngresados As Integer = 1
        Dim lArchivoBCo As New List(Of ArchivoPagoAInversionistasRespuesta)
        'saltear cabeceras
        linea = archivoFisico.ReadLine
        Try
            ' The first line was read only to skip it, and each pass reads the next line. The
            ' final Nothing from ReadLine is not added to the list.
            Do While Not linea Is Nothing
                lIngresados += 1
                linea = archivoFisico.ReadLine
                If Not linea Is Nothing Then
                    ' GetDato builds and returns its own new instance, so the object it is called
                    ' on stays empty.
                    lArchivoBCo.Add(New ArchivoPagoAInversionistasRespuesta().GetDato(linea))
                End If
            Loop
            Return lArchivoBCo
        Catch ex As Exception
            ' Wraps any parse failure with the line number prefixed to the original message.
            Throw New Exception("Linea = " & lIngresados.ToString & " - " & ex.Message)
        End Try
    End Function

    Public Function GetDato(ByVal linea As String) As ArchivoPagoAInversionistasRespuesta
        Dim ArchivoPagoAInversionistasRespuesta As New ArchivoPagoAInversionistasRespuesta
        Dim Items As String()

        'Para detectar si hay campos con ',' ejemplo 3,00
        Items = linea.Split(",")
        ' More than 17 pieces means at least one quoted value has its own comma. A quote flag
        ' toggles at each double quote, and commas inside quotes become dots, so "3,00" turns into
        ' 3.00. Replacing one character with one keeps the length, so the loop index stays valid.
        If Items.Length > 17 Then
            Dim lEntreComillas As Boolean = False
            For i As Integer = 0 To linea.Length - 1
                If linea(i) = """" Then
                    lEntreComillas = Not lEntreComillas
                End If
                If linea(i) = "," And lEntreComillas Then
                    linea = linea.Substring(0, i) & "." & linea.Substring(i + 1)
                End If
            Next
            ' Quotes are removed only after the inner commas are replaced, because the quotes are
            ' what mark those commas.
            linea = linea.Replace("""", "")
            Items = linea.Split(",")
        Else
            linea = linea.Replace("""", "")
            Items = linea.Split(",")
        End If

        ' Fields are read by position, 0 to 16. Dates and integers use the current culture, but
        ' the amount uses the invariant culture.
        ArchivoPagoAInversionistasRespuesta.Envio = Long.Parse(Items(0))
        ArchivoPagoAInversionistasRespuesta.Id = Long.Parse(Items(1))
        ArchivoPagoAInversionistasRespuesta.Estado = Items(2)
        ArchivoPagoAInversionistasRespuesta.FechaIngreso = Date.Parse(Items(3))
        ArchivoPagoAInversionistasRespuesta.Beneficiario = Items(4)
        ArchivoPagoAInversionistasRespuesta.OrdenAlterna = Items(5)
        ArchivoPagoAInversionistasRespuesta.SucursalPago = Items(6)
        ArchivoPagoAInversionistasRespuesta.CodOpgCliente = Items(7)
        ArchivoPagoAInversionistasRespuesta.CtaDebito = Long.Parse(Items(8))
        UInt64.TryParse(Items(9), ArchivoPagoAInversionistasRespuesta.CtaPago)
        ArchivoPagoAInversionistasRespuesta.ModalidadPago = Items(10)
        ArchivoPagoAInversionistasRespuesta.FechaPago = Date.Parse(Items(11))
        ' Empty optional fields keep their defaults: DateTime.MinValue for the date and 0 for the
        ' numbers.
        If Items(12) <> "" Then
            ArchivoPagoAInversionistasRespuesta.FechaPagoDif = Date.Parse(Items(12))
        End If
        If Items(13) <> "" Then
            ArchivoPagoAInversionistasRespuesta.NroCheque = Integer.Parse(Items(13))
        End If
        ' A dollar sign and any leftover quote are removed before parsing, and the dot is the
        ' decimal separator, so "$3.00" becomes 3.00.
        ArchivoPagoAInversionistasRespuesta.ImportePago = Decimal.Parse(Items(14).Replace("$", "").Replace("""", ""), System.Globalization.CultureInfo.InvariantCulture)
        ArchivoPagoAInversionistasRespuesta.Firmantes = Items(15)
        If Items(16) <> "" Then
            ArchivoPagoAInversionistasRespuesta.NroRecibo = Long.Parse(Items(16))
        End If

        Return ArchivoPagoAInversionistasRespuesta
    End Function

End Class
