Imports System.Xml.Serialization

Namespace WSFEv1
    ''' <summary>
    ''' Answers of the WSFEv1 operations that the programs do not read; each keeps the errors the service returns.
    ''' </summary>

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class CbteTipoResponse
        ''' <summary>
        ''' Errors is the only member mapped, so the serializer keeps no other element of the
        ''' answer. Errors stays Nothing when the answer has no Errors element.
        ''' </summary>
        Public Property Errors As Err()
    End Class

    ''' <summary>
    ''' Each response type uses the same XML namespace as the request and response types in
    ''' Service.vb. The serializer needs it to match the service's elements.
    ''' </summary>
    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class ConceptoTipoResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FECAEAGetResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FECAEAResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FECAEASinMovConsResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FECAEASinMovResponse
        Public Property Errors As Err()
    End Class

    ''' <summary>
    ''' Result type of FECompConsultarCompletedEventArgs, so a consulted document's data is not
    ''' kept; only Errors is.
    ''' </summary>
    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FECompConsultaResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FECotizacionResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FEPtoVentaResponse
        Public Property Errors As Err()
    End Class

    ''' <summary>
    ''' Result type of FECompTotXRequestCompletedEventArgs.
    ''' </summary>
    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FERegXReqResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class FETributoResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class IvaTipoResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class MonedaResponse
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class OpcionalTipoResponse
        Public Property Errors As Err()
    End Class

    ''' <summary>
    ''' Only Errors is mapped here, as in the other response types of this file.
    ''' </summary>
    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Public Class DocTipoResponse
        Public Property Errors As Err()
    End Class
End Namespace
