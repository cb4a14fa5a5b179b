''' <summary>
''' Builds a Pago Mis Cuentas invoice file from the rows of a DataTable that are marked as selected.
''' CrearDD fills a new ArchivoFacturaPMC with a header and one ArchivoFacturaPMCDatos entry per
''' selected row, then writes it with GrabarArchivo. NumeroDeRegistros reads the entry count from
''' that same object, so CrearDD must run first.
''' </summary>
Public Class PagoMisCuentasProceso
    Implements IDebitosDirectosProceso
    Dim _add As ArchivoFacturaPMC

    Sub CrearDD(ByVal dt As DataTable, ByVal banco As Brivitia.Entidades.Banco, ByVal nombreArchivo As String, ByVal fechaVencimiento As Date, Optional ByVal nroRefinanciacion As Integer = 0) Implements IDebitosDirectosProceso.CrearDD
        ' Counts the selected rows reached so far, so an error message can point to the failing
        ' row, numbered from 1.
        Dim i As Integer = 0
        Try
            _add = New ArchivoFacturaPMC
            Dim dato As ArchivoFacturaPMCDatos
            Dim sbErrores As New System.Text.StringBuilder
            With _add
                'Preparo el encabezado de Pagos Mis Cuentas.
                .CodigoEmpresa = Publicos.NumeroEmpresaBanelco
                .FechaArchivo = DateTime.Now
                ' Only rows whose Selec column is True are exported.
                For Each dr As DataRow In dt.Select("Selec = True")
                    i += 1
                    dato = New ArchivoFacturaPMCDatos
                    With dato
                        .NroReferencia = dr("ReferenciaPMC").ToString
                        fechaVencimiento.AddDays(-30)
                        ' Example: type "FC", letter "A", centre 5 and number 123 give "FC
                        ' A00500000123".
                        .IdFactura = dr("IdTipoComprobante").ToString.PadRight(8) & dr("Letra").ToString & Integer.Parse(dr("CentroEmisor").ToString).ToString("000") & Long.Parse(dr("NumeroComprobante").ToString).ToString("00000000")
                        .Fecha1erVencimiento = fechaVencimiento
                        ' All three due dates share one date, and all three amounts use the row's
                        ' Saldo.
                        .Importe1erVencimiento = Decimal.Parse(dr("Saldo").ToString)
                        .Fecha2doVencimiento = fechaVencimiento
                        .Importe2doVencimiento = Decimal.Parse(dr("Saldo").ToString)
                        .Fecha3erVencimiento = fechaVencimiento
                        .Importe3erVencimiento = Decimal.Parse(dr("Saldo").ToString)

                        ' Under CAMA, an observation starting with "Periodo" is used, cut to 30
                        ' characters at most; otherwise the period is built from Fecha as
                        ' year/month.
                        If Publicos.CargosCalcularPor = "CAMA" And dr("Observacion").ToString.StartsWith("Periodo") Then
                            .MensajeTicket = dr("Observacion").ToString.Substring(0, Math.Min(30, dr("Observacion").ToString.Length))
                        Else
                            .MensajeTicket = "Periodo: " & CDate(dr("Fecha")).ToString("yyyy/MM")
                        End If
                        .CodigoBarras = ""
                    End With
                    _add.Datos.Add(dato)
                Next
                .GrabarArchivo(nombreArchivo)
            End With
            If sbErrores.Length > 0 Then
                MessageBox.Show(sbErrores.ToString, "Debitos Directos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' The original exception is kept as the inner exception.
            Throw New Exception(ex.Message & " Linea " & i.ToString, ex)
        End Try
    End Sub

    Public ReadOnly Property NumeroDeRegistros() As Integer Implements IDebitosDirectosProceso.NumeroDeRegistros
        Get
            ' CrearDD sets _add, so the count covers the rows added by the latest call.
            Return _add.Datos.Count
        End Get
    End Property
End Class
