Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq
Imports Brivitia.Entidades

''' <summary>
''' Client of the tax authority's (AFIP) services for electronic invoices: the login (WSAA loginCms,
''' which grants a token and sign for the invoice service) and the CAE request (WSFEv1 FECAESolicitar).
''' The addresses and the company's CUIT are the parameters URLWSAA, URLWSFE and CUITEMPRESA.
''' </summary>
Public Class FacturaElectronica

    ''' <summary>
    ''' These namespaces qualify the SOAP envelope and the two services' elements: Llamar wraps
    ''' every operation in the first, and the WSFE one also prefixes the SOAPAction, giving NsWsfe
    ''' followed by FECAESolicitar.
    ''' </summary>
    Private Const NsSoap As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const NsWsaa As String = "http://wsaa.view.sua.dvadac.desein.afip.gov"
    Private Const NsWsfe As String = "http://ar.gov.afip.dif.FEV1/"

    ''' <summary>
    ''' The addresses and CUIT are read once by the constructor, while token and sign stay Nothing
    ''' until the first SolicitarCAE logs in, and then every later request on this instance reuses
    ''' them.
    ''' </summary>
    Private ReadOnly _urlWsaa As String
    Private ReadOnly _urlWsfe As String
    Private ReadOnly _cuit As String
    Private _token As String
    Private _sign As String

    Public Sub New(ByVal parametros As Parametros)
        _urlWsaa = parametros.GetValor("URLWSAA")
        _urlWsfe = parametros.GetValor("URLWSFE")
        _cuit = parametros.GetValor("CUITEMPRESA")
    End Sub

    ''' <summary>The CAE granted to the document and its due date; an exception with AFIP's reasons when refused.</summary>
    Public Function SolicitarCAE(ByVal venta As Venta, ByVal tipoDocCliente As String, ByVal nroDocCliente As Long, ByVal importeIva As Decimal) As KeyValuePair(Of String, Date)
        ' Only the first request of an instance logs in; later ones send the stored ticket.
        If _token Is Nothing Then Login()
        ' The invariant culture keeps amounts with a point and dates as yyyyMMdd on any machine,
        ' so 1234.5 goes as "1234.5" and never as "1234,5".
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        Dim f As XNamespace = NsWsfe
        ' One record per request: CantReg is 1 and CbteDesde equals CbteHasta. A CUIT document
        ' goes as 80 and any other as 96. The net is the total less the VAT given, so a total of
        ' 121 with 21 of VAT sends ImpNeto 100.
        Dim pedido As New XElement(f + "FECAESolicitar",
            New XElement(f + "Auth", New XElement(f + "Token", _token), New XElement(f + "Sign", _sign), New XElement(f + "Cuit", _cuit)),
            New XElement(f + "FeCAEReq",
                New XElement(f + "FeCabReq", New XElement(f + "CantReg", 1), New XElement(f + "PtoVta", venta.CentroEmisor),
                             New XElement(f + "CbteTipo", TipoComprobanteAfip(venta.LetraComprobante))),
                New XElement(f + "FeDetReq", New XElement(f + "FECAEDetRequest",
                    New XElement(f + "Concepto", 1),
                    New XElement(f + "DocTipo", If(tipoDocCliente = "CUIT", 80, 96)),
                    New XElement(f + "DocNro", nroDocCliente),
                    New XElement(f + "CbteDesde", venta.NumeroComprobante),
                    New XElement(f + "CbteHasta", venta.NumeroComprobante),
                    New XElement(f + "CbteFch", venta.Fecha.ToString("yyyyMMdd", inv)),
                    New XElement(f + "ImpTotal", venta.ImporteTotal.ToString(inv)),
                    New XElement(f + "ImpNeto", (venta.ImporteTotal - importeIva).ToString(inv)),
                    New XElement(f + "ImpIVA", importeIva.ToString(inv))))))
        Dim resultado As XElement = Llamar(_urlWsfe, NsWsfe & "FECAESolicitar", pedido).Element(f + "FECAESolicitarResult")
        Dim det As XElement = resultado.Descendants(f + "FECAEDetResponse").FirstOrDefault()
        ' Anything but a detail with Resultado "A" is a refusal; the exception joins, with spaces,
        ' the text of every Msg element anywhere in the result.
        If det Is Nothing OrElse det.Element(f + "Resultado").Value <> "A" Then
            Dim motivos = resultado.Descendants().Where(Function(e) e.Name.LocalName = "Msg").Select(Function(e) e.Value)
            Throw New Exception(String.Format("AFIP rechazó el comprobante {0}: {1}", venta.NumeroComprobante, String.Join(" ", motivos)))
        End If
        ' The key is the CAE and the value its due date, parsed back from yyyyMMdd.
        Return New KeyValuePair(Of String, Date)(det.Element(f + "CAE").Value, Date.ParseExact(det.Element(f + "CAEFchVto").Value, "yyyyMMdd", inv))
    End Function

    ''' <summary>Letter A, B or C as AFIP's invoice type (1, 6, 11).</summary>
    Private Shared Function TipoComprobanteAfip(ByVal letra As String) As Integer
        ' Any other letter, including C, a lowercase letter or Nothing, falls to 11.
        Select Case letra
            Case "A" : Return 1
            Case "B" : Return 6
            Case Else : Return 11
        End Select
    End Function

    ''' <summary>Asks WSAA for the ticket of the invoice service (wsfe), valid for ten minutes.</summary>
    Private Sub Login()
        ' uniqueId counts seconds since 1970 on the local clock, so it changes each second; the
        ' ticket spans twenty minutes, from ten before now to ten after, in the sortable "s"
        ' format.
        Dim ahora As DateTime = DateTime.Now
        Dim tra As New XElement("loginTicketRequest", New XAttribute("version", "1.0"),
            New XElement("header",
                New XElement("uniqueId", CLng((ahora - New DateTime(1970, 1, 1)).TotalSeconds)),
                New XElement("generationTime", ahora.AddMinutes(-10).ToString("s")),
                New XElement("expirationTime", ahora.AddMinutes(10).ToString("s"))),
            New XElement("service", "wsfe"))
        Dim a As XNamespace = NsWsaa
        ' The ticket request travels in in0 as the Base64 of its UTF-8 XML text.
        Dim pedido As New XElement(a + "loginCms", New XElement(a + "in0", Convert.ToBase64String(Encoding.UTF8.GetBytes(tra.ToString()))))
        ' WSAA is called with an empty SOAPAction; the answer's first child holds the ticket as
        ' XML text, so its Value is parsed again to reach credentials/token and credentials/sign.
        Dim ticket As XElement = XElement.Parse(Llamar(_urlWsaa, "", pedido).Elements().First().Value)
        _token = ticket.Element("credentials").Element("token").Value
        _sign = ticket.Element("credentials").Element("sign").Value
    End Sub

    ''' <summary>Sends the operation in a SOAP envelope and returns the first element of the answer's body.</summary>
    Private Shared Function Llamar(ByVal url As String, ByVal accion As String, ByVal operacion As XElement) As XElement
        Dim s As XNamespace = NsSoap
        Dim sobre As New XDocument(New XElement(s + "Envelope", New XElement(s + "Body", operacion)))
        Dim pedido As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
        pedido.Method = "POST"
        pedido.ContentType = "text/xml; charset=utf-8"
        ' The action goes in quotes, so an empty one sends a pair of quotes.
        pedido.Headers.Add("SOAPAction", """" & accion & """")
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(sobre.ToString())
        Using cuerpo As Stream = pedido.GetRequestStream()
            cuerpo.Write(bytes, 0, bytes.Length)
        End Using
        Dim texto As String
        ' A WebException that brings a response, as an HTTP error carrying a SOAP fault does, is
        ' read like a normal answer so the check below can report the fault; one without a
        ' response propagates.
        Try
            Using respuesta As WebResponse = pedido.GetResponse(), lector As New StreamReader(respuesta.GetResponseStream())
                texto = lector.ReadToEnd()
            End Using
        Catch ex As WebException When ex.Response IsNot Nothing
            Using lector As New StreamReader(ex.Response.GetResponseStream())
                texto = lector.ReadToEnd()
            End Using
        End Try
        ' The first element inside Body is the operation's answer; a Fault turns into an exception
        ' with its unqualified faultstring.
        Dim body As XElement = XDocument.Parse(texto).Root.Element(s + "Body").Elements().First()
        If body.Name.LocalName = "Fault" Then Throw New Exception(body.Element("faultstring").Value)
        Return body
    End Function

End Class
