''' <summary>
''' Builds the Credicoop direct-debit presentation file from a list of per-debit lines and writes it
''' to disk. The caller fills Datos with ArchivoDebitoPresentacionCredicocopDatos items, each
''' already formatted. GrabarArchivo then concatenates their GetLinea output, one line per item, and
''' saves the file as ASCII. The scalar properties on this class are plain holders with no
''' validation. Only the Datos list affects what GrabarArchivo writes.
''' </summary>
Public Class ArchivoDebitoPresentacionCredicocop
    Private _stb As New System.Text.StringBuilder()
    Public Property CodigoBanco() As String
        Get
            Return _CodigoBanco
        End Get
        Set(ByVal value As String)
            _CodigoBanco = value
        End Set
    End Property
    Private _CodigoBanco As String
    Public Property CodigoRegistro() As String
        Get
            Return _CodigoRegistro
        End Get
        Set(ByVal value As String)
            _CodigoRegistro = value
        End Set
    End Property
    Private _CodigoRegistro As String
    Public Property FechaVencimiento() As Date
        Get
            Return _FechaVencimiento
        End Get
        Set(ByVal value As Date)
            _FechaVencimiento = value
        End Set
    End Property
    Private _FechaVencimiento As Date
    Public Property EmpresaCredicoop() As String
        Get
            Return _EmpresaCredicoop
        End Get
        Set(ByVal value As String)
            _EmpresaCredicoop = value
        End Set
    End Property
    Private _EmpresaCredicoop As String
    ''' <summary>
    ''' Identificador is a Long here, but the per-line class keeps it as a String so it can be
    ''' space-padded in the output.
    ''' </summary>
    Public Property Identificador() As Long
        Get
            Return _Identificador
        End Get
        Set(ByVal value As Long)
            _Identificador = value
        End Set
    End Property
    Private _Identificador As Long
    Public Property CodigoMoneda() As String
        Get
            Return _CodigoMoneda
        End Get
        Set(ByVal value As String)
            _CodigoMoneda = value
        End Set
    End Property
    Private _CodigoMoneda As String
    Public Property CBU1() As String
        Get
            Return _CBU1
        End Get
        Set(ByVal value As String)
            _CBU1 = value
        End Set
    End Property
    Private _CBU1 As String
    Public Property IdBancoCbu1() As String
        Get
            Return _IdBancoCbu1
        End Get
        Set(ByVal value As String)
            _IdBancoCbu1 = value
        End Set
    End Property
    Private _IdBancoCbu1 As String
    Public Property SucursalCbu1() As String
        Get
            Return _SucursalCbu1
        End Get
        Set(ByVal value As String)
            _SucursalCbu1 = value
        End Set
    End Property
    Private _SucursalCbu1 As String
    Public Property DigVerificadorCbu1() As String
        Get
            Return _DigVerificadorCbu1
        End Get
        Set(ByVal value As String)
            _DigVerificadorCbu1 = value
        End Set
    End Property
    Private _DigVerificadorCbu1 As String
    Public Property CBU2() As String
        Get
            Return _CBU2
        End Get
        Set(ByVal value As String)
            _CBU2 = value
        End Set
    End Property
    Private _CBU2 As String
    Public Property TipoCuentaCbu2() As String
        Get
            Return _TipoCuentaCbu2
        End Get
        Set(ByVal value As String)
            _TipoCuentaCbu2 = value
        End Set
    End Property
    Private _TipoCuentaCbu2 As String
    Public Property NroCuentaCbu2() As String
        Get
            Return _NroCuentaCbu2
        End Get
        Set(ByVal value As String)
            _NroCuentaCbu2 = value
        End Set
    End Property
    Private _NroCuentaCbu2 As String
    Public Property DigVerificadorCbu2() As String
        Get
            Return _DigVerificadorCbu2
        End Get
        Set(ByVal value As String)
            _DigVerificadorCbu2 = value
        End Set
    End Property
    Private _DigVerificadorCbu2 As String
    Public Property Importe() As String
        Get
            Return _Importe
        End Get
        Set(ByVal value As String)
            _Importe = value
        End Set
    End Property
    Private _Importe As String
    Public Property CuitEmpresa() As String
        Get
            Return _CuitEmpresa
        End Get
        Set(ByVal value As String)
            _CuitEmpresa = value
        End Set
    End Property
    Private _CuitEmpresa As String
    Public Property DescripcionTransacción() As String
        Get
            Return _DescripcionTransacción
        End Get
        Set(ByVal value As String)
            _DescripcionTransacción = value
        End Set
    End Property
    Private _DescripcionTransacción As String
    Public Property Vencimiento() As String
        Get
            Return _Vencimiento
        End Get
        Set(ByVal value As String)
            _Vencimiento = value
        End Set
    End Property
    Private _Vencimiento As String

    ''' <summary>
    ''' The getter creates the list on first use, and again if it was set to Nothing. Callers can
    ''' therefore Add to Datos directly without checking for Nothing.
    ''' </summary>
    Public Property Datos() As List(Of ArchivoDebitoPresentacionCredicocopDatos)
        Get
            If (_datos Is Nothing) Then
                _datos = New List(Of ArchivoDebitoPresentacionCredicocopDatos)()
            End If
            Return _datos
        End Get
        Set(ByVal value As List(Of ArchivoDebitoPresentacionCredicocopDatos))
            _datos = value
        End Set
    End Property
    Private _datos As List(Of ArchivoDebitoPresentacionCredicocopDatos)
    ''' <summary>
    ''' Writes one line per Datos item in list order, each followed by a newline, so the file ends
    ''' with a line break. With an empty list, the file is written empty rather than skipped.
    ''' Exceptions from GetLinea or the file write reach the caller unchanged.
    ''' </summary>
    Public Sub GrabarArchivo(ByVal destino As String)
        Try
            Dim stb As New System.Text.StringBuilder()
            ' Reading Datos here goes through the lazy getter, so a class that never received
            ' items still loops safely over an empty list.
            For Each item As ArchivoDebitoPresentacionCredicocopDatos In Datos
                stb.Append(item.GetLinea()).AppendLine()
            Next
            ' Passing False replaces any existing file at destino instead of appending to it.
            ' ASCII encoding turns any non-ASCII character, such as an accented letter in a value,
            ' into a question mark.
            My.Computer.FileSystem.WriteAllText(destino, stb.ToString(), False, System.Text.Encoding.ASCII)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
