''' <summary>
''' Interface with one method that takes a DataTable plus four arguments, and a read-only integer
''' count.
''' </summary>
Public Interface IDebitosDirectosProceso
    Sub CrearDD(ByVal dt As System.Data.DataTable, ByVal empresa As Integer, ByVal convenio As Integer, ByVal servicio As String, ByVal nombreArchivo As String)

    ReadOnly Property NumeroDeRegistros() As Integer
End Interface
