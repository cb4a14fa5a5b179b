''' <summary>
''' Builds the Banco Macro beneficiaries file, with one line per selected investor of the table.
''' </summary>
Public Class PagoAInversionistasBnfMacro

    ''' <summary>
    ''' Replaced on each CrearDD call and read by NumeroDeRegistros, so that property needs a prior
    ''' CrearDD call.
    ''' </summary>
    Private _add As ArchivoPagoAInversionistasBnfMacro

    Public Sub CrearDD(ByVal dt As DataTable, ByVal nombreArchivo As String)
        Dim i As Integer = 0
        Try
            _add = New ArchivoPagoAInversionistasBnfMacro
            ' Only rows whose Selec column is True are written; unselected rows and rows with a
            ' null Selec are skipped.
            For Each dr As DataRow In dt.Select("Selec = True")
                ' Counts selected rows, so the error text reports the position among selected
                ' rows, e.g. the third selected row gives "Linea 3".
                i += 1
                _add.Datos.Add(New ArchivoPagoAInversionistasBnfMacroDatos With {
                    .TipoDocumento = dr("TipoDocCliente").ToString,
                    .NroDocumento = Numero(dr("NroDocCliente")),
                    .Nombre = dr("NombreCliente").ToString,
                    .Domicilio = dr("Direccion").ToString,
                    .CodigoPostal = CInt(Numero(dr("IdLocalidad"))),
                    .Localidad = dr("NombreLocalidad").ToString,
                    .CondicionIVA = CInt(Numero(dr("IdCondicionIVAMacro"))),
                    .CondicionGanancias = CInt(Numero(dr("IdCondicionGanancias"))),
                    .CondicionIngresosBrutos = CInt(Numero(dr("IdCondicionIngresosBrutos"))),
                    .NroIngresosBrutos = dr("IngresosBrutos").ToString,
                    .CBU = dr("CBU").ToString})
            Next
            ' Reached only after every selected row has converted, so a bad row stops before the
            ' file is written.
            _add.GrabarArchivo(nombreArchivo)
        Catch ex As Exception
            ' The original exception type is replaced by a plain Exception carrying the message
            ' plus the row count.
            Throw New Exception(ex.Message & " Linea " & i.ToString)
        End Try
    End Sub

    Public ReadOnly Property NumeroDeRegistros() As Integer
        Get
            Return _add.Datos.Count
        End Get
    End Property

    ''' <summary>A numeric column's value, 0 when it is empty.</summary>
    Friend Shared Function Numero(ByVal valor As Object) As Long
        ' DBNull and empty text both give 0; other non-numeric text makes CLng throw.
        If IsDBNull(valor) OrElse String.IsNullOrEmpty(valor.ToString) Then Return 0
        Return CLng(valor)
    End Function

End Class
