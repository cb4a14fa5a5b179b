''' <summary>
''' Reads a debit response file from a StreamReader into this instance and returns the same
''' instance. GetInfo parses the first line as a fixed-width header. It has three 4-digit codes at
''' 0, 4 and 8, a yyyyMMdd date at 12, a 6-digit file number at 20, and a 14-digit amount at 26. The
''' amount is divided by 1000 for three implied decimals, so "00000001234500" gives 1234.5. A
''' 6-digit record count sits at 40, and 179 characters of remarks are read only when the line runs
''' past 46 characters. Every following line up to the end of the stream becomes one
''' ArchivoDebitoRespuestaDatoBSF through its GetDato and is appended to Datos. A second call on the
''' same object therefore adds to the existing entries.
''' </summary>
Public Class ArchivoDebitoRespuestaBSF
    Private _cabecera As Integer
    Private _empresa As Integer
    Private _convenio As Integer
    Private _fechaRespuesta As Date
    Private _numeroArchivo As Integer
    Private _monto As Decimal
    Private _cantidadDeRegistros As Integer
    Private _observaciones As String
    Private _datos As List(Of ArchivoDebitoRespuestaDatoBSF)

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
    Public Property FechaRespuesta() As Date
        Get
            Return _fechaRespuesta
        End Get
        Set(ByVal value As Date)
            _fechaRespuesta = value
        End Set
    End Property
    Public Property NumeroArchivo() As Integer
        Get
            Return _numeroArchivo
        End Get
        Set(ByVal value As Integer)
            _numeroArchivo = value
        End Set
    End Property
    Public Property Monto() As Decimal
        Get
            Return _monto
        End Get
        Set(ByVal value As Decimal)
            _monto = value
        End Set
    End Property
    Public Property CantidadDeRegistros() As Integer
        Get
            Return _cantidadDeRegistros
        End Get
        Set(ByVal value As Integer)
            _cantidadDeRegistros = value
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
    Public Property Datos() As List(Of ArchivoDebitoRespuestaDatoBSF)
        Get
            If _datos Is Nothing Then
                _datos = New List(Of ArchivoDebitoRespuestaDatoBSF)
            End If
            Return _datos
        End Get
        Set(ByVal value As List(Of ArchivoDebitoRespuestaDatoBSF))
            _datos = value
        End Set
    End Property

    Public Function GetInfo(ByVal archivoFisico As System.IO.StreamReader) As ArchivoDebitoRespuestaBSF

        Dim archivo As New ArchivoDebitoPresentacionBSF

        Dim linea As String = archivoFisico.ReadLine
        Me.Cabecera = Integer.Parse(linea.Substring(0, 4))
        Me.Empresa = Integer.Parse(linea.Substring(4, 4))
        Me.Convenio = Integer.Parse(linea.Substring(8, 4))
        Me.FechaRespuesta = New Date(Integer.Parse(linea.Substring(12, 4)), Integer.Parse(linea.Substring(16, 2)), Integer.Parse(linea.Substring(18, 2)))
        Me.NumeroArchivo = Integer.Parse(linea.Substring(20, 6))
        Me.Monto = Decimal.Parse(linea.Substring(26, 14)) / 1000
        Me.CantidadDeRegistros = Integer.Parse(linea.Substring(40, 6))
        If linea.Length > 46 Then
            Me.Observaciones = linea.Substring(46, 179)
        End If

        linea = archivoFisico.ReadLine
        While Not linea Is Nothing
            Datos.Add(New ArchivoDebitoRespuestaDatoBSF().GetDato(linea))
            linea = archivoFisico.ReadLine
        End While

        Return Me
    End Function
End Class
