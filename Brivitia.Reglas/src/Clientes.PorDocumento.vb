Imports Brivitia.Entidades

''' <summary>
''' The clients with one document.
''' </summary>
Partial Public Class Clientes

    ''' <summary>The clients of that document type and number, with their category.</summary>
    Public Function GetClientesLiviando(ByVal tipoDocumento As String, ByVal numeroDocumento As Long) As List(Of ClienteLiviano)
        ' Opens its own connection and binds type and number as parameters; a list comes back
        ' because the query can match several clients.
        Return EjecutaConConexion(
            Function() CargaLista(SqlServer.ConsultarConParametros(da, "SELECT IdCliente, CodigoCliente, NombreCliente, IdCategoria FROM Clientes WHERE TipoDocCliente = @tipo AND NroDocCliente = @numero",
                                                                   "@tipo", tipoDocumento, "@numero", numeroDocumento),
                                  Sub(c As ClienteLiviano, dr As DataRow)
                                      ' Only the four selected columns are read, so the contact
                                      ' fields of ClienteLiviano stay unset.
                                      c.IdCliente = CLng(dr("IdCliente"))
                                      c.CodigoCliente = CLng(dr("CodigoCliente"))
                                      c.NombreCliente = dr("NombreCliente").ToString()
                                      ' A client with no category gets 0 instead of CInt failing
                                      ' on DBNull.
                                      c.IdClienteCategoria = If(IsDBNull(dr("IdCategoria")), 0, CInt(dr("IdCategoria")))
                                  End Sub, Function() New ClienteLiviano))
    End Function

End Class
