''' <summary>
''' Holds the fields of one Credicoop direct-debit record and renders them as a single text line for
''' the presentation file. The properties are plain string holders apart from the Date
''' FechaVencimiento, and GetLinea concatenates them in a fixed order. Only Identificador and the
''' description are padded here. Every other field must already be the exact width the file expects,
''' because GetLinea appends it unchanged.
''' </summary>
Public Class ArchivoDebitoPresentacionCredicocopDatos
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
    Public Property Identificador() As String
        Get
            Return _Identificador
        End Get
        Set(ByVal value As String)
            _Identificador = value
        End Set
    End Property
    Private _Identificador As String
    Public Property CodigoMoneda() As String
        Get
            Return _CodigoMoneda
        End Get
        Set(ByVal value As String)
            _CodigoMoneda = value
        End Set
    End Property
    Private _CodigoMoneda As String
    Public Property CBU() As String
        Get
            Return _CBU
        End Get
        Set(ByVal value As String)
            _CBU = value
        End Set
    End Property
    Private _CBU As String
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
    ''' Field order on the line: bank code, record code, due date, company number, client id,
    ''' currency, CBU, amount, company CUIT, description, and the due date again. Vencimiento is not
    ''' written; both date fields come from FechaVencimiento.
    ''' </summary>
    Public Function GetLinea() As String
        With Me._stb
            ' Clears the shared builder, so each call returns only this record's line and not text
            ' left from an earlier call.
            .Length = 0
            .Append(Me.CodigoBanco)
            .Append(Me.CodigoRegistro)
            ' Always uses eight digits, year first, for example 20240305 for 5 March 2024.
            .Append(Me.FechaVencimiento.ToString("yyyyMMdd"))
            .Append(Me.EmpresaCredicoop)
            ' Space-pads the client id on the left to at least 22 characters; a longer id is not
            ' cut. A Nothing id throws here.
            .Append(Me.Identificador.PadLeft(22))
            .Append(Me.CodigoMoneda)
            .Append(Me.CBU)
            .Append(Me.Importe)
            .Append(Me.CuitEmpresa)
            ' Left-pads to ten characters; for example, "Servicios" (nine letters) becomes one
            ' space followed by the word.
            .Append(Me.DescripcionTransacción.PadLeft(10))
            .Append(Me.FechaVencimiento.ToString("yyyyMMdd"))
        End With
        Return Me._stb.ToString()
    End Function
End Class
