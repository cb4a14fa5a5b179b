''' <summary>
''' Customer of a fiscal document: what DatosCliente receives. The Epson controller keeps it for the
''' next AbrirComprobanteFiscal; the Hasar controllers send ToFields at once.
''' </summary>
Public Class EnteFiscal

    Public Property Nombre() As String = String.Empty
    Public Property Documento() As String = String.Empty
    Public Property TipoDocumento() As ControladorFiscal.TiposDeDocumento = ControladorFiscal.TiposDeDocumento.TIPO_NINGUNO
    Public Property ResponsabilidadIVA() As ControladorFiscal.TiposDeResponsabilidades = ControladorFiscal.TiposDeResponsabilidades.CONSUMIDOR_FINAL
    Public Property Domicilio() As String = String.Empty

    Public Sub New()
    End Sub

    Public Sub New(ByVal Nombre As String, ByVal Documento As String, ByVal TipoDocumento As ControladorFiscal.TiposDeDocumento,
                   ByVal ResponsabilidadIVA As ControladorFiscal.TiposDeResponsabilidades, ByVal Domicilio As String)
        Me.Nombre = Nombre
        Me.Documento = Documento
        Me.TipoDocumento = TipoDocumento
        Me.ResponsabilidadIVA = ResponsabilidadIVA
        Me.Domicilio = Domicilio
    End Sub

    ''' <summary>
    ''' The fields of the customer data command in the printer's order: name, document number,
    ''' VAT responsibility and document type (each as its character), address.
    ''' </summary>
    Public Function ToFields() As List(Of CampoFiscal)
        Return New List(Of CampoFiscal) From {
            New CampoFiscal(Nombre),
            New CampoFiscal(Documento),
            New CampoFiscal(ResponsabilidadIVA, CampoFiscal.FormatosCampoFiscal.ASCII_TO_CHAR),
            New CampoFiscal(TipoDocumento, CampoFiscal.FormatosCampoFiscal.ASCII_TO_CHAR),
            New CampoFiscal(Domicilio)
        }
    End Function

End Class
