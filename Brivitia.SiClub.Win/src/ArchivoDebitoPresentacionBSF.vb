' Builds a fixed-width debit submission file. It writes one header line computed from this
' object's fields, then one line for each entry in Datos, which that entry's GetLinea produces.
' Monto and the record count in the header are derived from Datos when the file is written, so
' every entry must be added before GrabarArchivo is called. The header and each data line are 225
' characters long when every field fits its width.
Imports System.Text

Public Class ArchivoDebitoPresentacionBSF
    Private _cabecera As Integer
    Private _empresa As Integer
    Private _convenio As Integer
    Private _fechaDeArchivo As Date
    Private _numeroDeArchivo As Integer
    Private _servicio As String = String.Empty
    Private _fechaTopePresentacion As Date
    Private _datos As List(Of ArchivoDebitoPresentacionBSFDatos)

    Public Property Cabecera() As Integer
        Get
            Return _cabecera
        End Get
        Set(ByVal value As Integer)
            _cabecera = value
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
    Public Property NumeroDeArchivo() As Integer
        Get
            Return _numeroDeArchivo
        End Get
        Set(ByVal value As Integer)
            _numeroDeArchivo = value
        End Set
    End Property
    Public ReadOnly Property Monto() As Decimal
        Get
            Dim resultado As Decimal = 0
            ' Sums Importe over the current entries on every read, so it always matches the lines
            ' that will be written. An empty list gives 0.
            For Each linea As ArchivoDebitoPresentacionBSFDatos In Datos
                resultado += linea.Importe
            Next
            Return resultado
        End Get
    End Property
    Public Property Servicio() As String
        Get
            Return _servicio
        End Get
        Set(ByVal value As String)
            _servicio = value
        End Set
    End Property
    Public Property FechaTopePresentacion() As Date
        Get
            Return _fechaTopePresentacion
        End Get
        Set(ByVal value As Date)
            _fechaTopePresentacion = value
        End Set
    End Property
    Public Property Datos() As List(Of ArchivoDebitoPresentacionBSFDatos)
        Get
            ' Datos is created lazily, so it never returns Nothing, even after being set to
            ' Nothing. Monto and GrabarArchivo can therefore iterate it without checks.
            If _datos Is Nothing Then
                _datos = New List(Of ArchivoDebitoPresentacionBSFDatos)
            End If
            Return _datos
        End Get
        Set(ByVal value As List(Of ArchivoDebitoPresentacionBSFDatos))
            _datos = value
        End Set
    End Property
    Public Sub GrabarArchivo(ByVal destino As String)
        Try
            Dim stb As New StringBuilder
            stb.Append(_cabecera.ToString("0000"))
            stb.Append(_empresa.ToString("0000"))
            stb.Append(_convenio.ToString("0000"))
            stb.Append(_fechaDeArchivo.ToString("yyyyMMdd"))
            stb.Append(_numeroDeArchivo.ToString("000000"))
            ' The format gives eleven integer digits plus three decimals, and removing the
            ' culture's separator leaves 14 digits with three implied decimals. For example,
            ' 1234.5 becomes "00000001234.500" and then "00000001234500".
            stb.Append(Monto.ToString("00000000000.000").Replace(",", "").Replace(".", ""))
            stb.Append(Datos.Count.ToString("000000"))
            stb.Append(Servicio.PadRight(10))
            stb.Append("".PadRight(10))
            stb.Append(FechaTopePresentacion.ToString("yyyyMMdd"))
            ' The fields so far take 4+4+4+8+6+14+6+10+10+8 = 74 characters, and 151 blanks bring
            ' the header to 225.
            stb.Append("".PadRight(151))
            stb.AppendLine()

            ' Entries are written in list order, each followed by a line break.
            For Each dato As ArchivoDebitoPresentacionBSFDatos In Datos
                stb.Append(dato.GetLinea).AppendLine()
            Next
            ' Overwrites any existing file. ASCII encoding turns characters outside that set, such
            ' as accented letters, into "?".
            My.Computer.FileSystem.WriteAllText(destino, stb.ToString(), False, System.Text.Encoding.ASCII)
        Catch exx As Exception
            Throw
        End Try
    End Sub


End Class
