Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSFEv1
    ''' <summary>
    ''' Client of the tax authority's electronic invoice service (WSFEv1): the operations a CAE request
    ''' uses. The address is set by the caller (Url).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class Service
        Inherits SoapHttpClientProtocol

        ''' <summary>
        ''' The SOAPAction and both namespaces must match the service contract. Literal with Wrapped
        ''' sends one body element named after the operation, with the parameters as child elements.
        ''' </summary>
        <SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FECAESolicitar", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/",
            Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function FECAESolicitar(ByVal Auth As FEAuthRequest, ByVal FeCAEReq As FECAERequest) As FECAEResponse
            ' Invoke serializes Auth and FeCAEReq as child elements in this order and returns the
            ' answer's values, with element 0 as the return value. A SOAP fault surfaces as a
            ' SoapException instead of a response.
            Return CType(Me.Invoke("FECAESolicitar", New Object() {Auth, FeCAEReq})(0), FECAEResponse)
        End Function

        <SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FECompUltimoAutorizado", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/",
            Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function FECompUltimoAutorizado(ByVal Auth As FEAuthRequest, ByVal PtoVta As Integer, ByVal CbteTipo As Integer) As FERecuperaLastCbteResponse
            ' The array must follow the parameter order of the signature, because Invoke names the
            ' elements from the method's parameters.
            Return CType(Me.Invoke("FECompUltimoAutorizado", New Object() {Auth, PtoVta, CbteTipo})(0), FERecuperaLastCbteResponse)
        End Function

        <SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEDummy", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/",
            Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function FEDummy() As DummyResponse
            ' Takes no Auth. The empty array still sends the wrapped request element.
            Return CType(Me.Invoke("FEDummy", New Object() {})(0), DummyResponse)
        End Function
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class FEAuthRequest
        ''' <summary>
        ''' Token and Sign are sent exactly as the caller sets them, and nothing here builds or
        ''' checks them.
        ''' </summary>
        Public Property Token As String
        Public Property Sign As String
        ''' <summary>
        ''' Long, so values above Integer.MaxValue fit.
        ''' </summary>
        Public Property Cuit As Long
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class FECAERequest
        Public Property FeCabReq As FECAECabRequest
        Public Property FeDetReq As FECAEDetRequest()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class FECAECabRequest
        ''' <summary>
        ''' Sent as the caller sets it; nothing here compares it with the length of FeDetReq.
        ''' </summary>
        Public Property CantReg As Integer
        Public Property PtoVta As Integer
        Public Property CbteTipo As Integer
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class FECAEDetRequest
        Public Property Concepto As Integer
        Public Property DocTipo As Integer
        Public Property DocNro As Long
        Public Property CbteDesde As Long
        Public Property CbteHasta As Long
        ''' <summary>
        ''' A string, so the date format is whatever the caller builds, and no conversion happens
        ''' here.
        ''' </summary>
        Public Property CbteFch As String
        ''' <summary>
        ''' The amounts are Double and are serialized as given, with no rounding in this class.
        ''' </summary>
        Public Property ImpTotal As Double
        Public Property ImpNeto As Double
        Public Property ImpIVA As Double
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class FECAEResponse
        ''' <summary>
        ''' FeDetResp and Errors are each Nothing when the answer lacks that element.
        ''' </summary>
        Public Property FeDetResp As FECAEDetResponse()
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class FECAEDetResponse
        ''' <summary>
        ''' Resultado, CAE and CAEFchVto are kept as the service's strings and not parsed.
        ''' </summary>
        Public Property CbteDesde As Long
        Public Property Resultado As String
        Public Property CAE As String
        Public Property CAEFchVto As String
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class FERecuperaLastCbteResponse
        Public Property PtoVta As Integer
        Public Property CbteTipo As Integer
        Public Property CbteNro As Integer
        Public Property Errors As Err()
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class DummyResponse
        Public Property AppServer As String
        Public Property DbServer As String
        Public Property AuthServer As String
    End Class

    <XmlType([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Public Class Err
        ''' <summary>
        ''' One Err comes from each error element inside an Errors array of a response.
        ''' </summary>
        Public Property Code As Integer
        Public Property Msg As String
    End Class
End Namespace
