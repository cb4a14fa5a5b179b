''' <summary>
''' Creates the Credicoop direct-debit file from the rows marked as selected in a data table and
''' reports how many records it produced. CrearDD maps each selected row to an
''' ArchivoDebitoPresentacionCredicocopDatos using fixed bank, record, currency and description
''' codes. It then has the file object write the file. NumeroDeRegistros reads the count back from
''' that same file object.
''' </summary>
Public Class DebitosDirectosProcesoCredicocop
    Implements IDebitosDirectosProceso

    Private _add As ArchivoDebitoPresentacionCredicocop

    Public Sub CrearDD(dt As System.Data.DataTable, banco As Brivitia.Entidades.Banco, nombreArchivo As String, fechaVencimiento As Date, Optional nroRefinanciacion As Integer = 0) Implements IDebitosDirectosProceso.CrearDD
        Dim contador As Integer = 0
        Try
            Me._add = New ArchivoDebitoPresentacionCredicocop()
            Dim stb As New System.Text.StringBuilder()

            Dim numero As Integer = Reglas.Publicos.NumeroEmpresaCrediccop
            Dim empresa As String = numero.ToString()
            Dim codigoBanco As Integer = 191

            With Me._add
                For Each dr As System.Data.DataRow In dt.Rows
                    ' Only rows whose Selec value parses as True become records. An empty or
                    ' DBNull value makes Boolean.Parse throw.
                    If (Boolean.Parse(dr("Selec").ToString())) Then
                        contador = contador + 1
                        Dim add As New ArchivoDebitoPresentacionCredicocopDatos()
                        add.CodigoBanco = codigoBanco.ToString()
                        add.CodigoRegistro = "51"
                        add.FechaVencimiento = fechaVencimiento
                        add.EmpresaCredicoop = empresa
                        add.Identificador = dr("CodigoCliente").ToString()
                        add.CodigoMoneda = "P"
                        add.CBU = dr("CBU").ToString()
                        ' Turns the balance into digits with no separator. For example, 1234.5
                        ' formats as 000001234.50 and becomes 00000123450, with the last two
                        ' digits as cents.
                        add.Importe = Decimal.Parse(dr("SaldoCtaCte").ToString()).ToString("000000000.00").Replace(",", "").Replace(".", "")
                        add.CuitEmpresa = Publicos.CuitEmpresa
                        add.DescripcionTransacción = "Servicios"
                        add.Vencimiento = fechaVencimiento.ToString()
                        Me._add.Datos.Add(add)
                    End If
                Next
                .GrabarArchivo(nombreArchivo)
            End With

            If (stb.Length > 0) Then
                MessageBox.Show(stb.ToString(), "Debitos Directos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' The count is that of selected rows reached, so it identifies the failing row among
            ' the selected ones.
            Throw New Exception(ex.Message & " Linea " & contador.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Requires CrearDD to have run first, because _add is Nothing until then.
    ''' </summary>
    Public ReadOnly Property NumeroDeRegistros As Integer Implements IDebitosDirectosProceso.NumeroDeRegistros
        Get
            Return Me._add.Datos.Count
        End Get
    End Property
End Class
