// Stand-in for AFIP's web services (WSAA login and WSFEv1 CAE request), which can't be reached from
// here. It listens on this machine (default http://127.0.0.1:8095/) and answers from what it receives:
// loginCms reads the access ticket request (TRA) it is sent and grants a token and sign for its
// service until the TRA's expiration time; FECAESolicitar checks the token and each document's
// amounts (total = net + VAT) and grants each valid document a CAE made from the company's CUIT,
// point of sale, document type and number, due ten days after the document's date; a class A invoice
// needs the buyer's CUIT.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Security;
using System.Text;
using System.Xml.Linq;

namespace AfipStandIn
{
    public class Servidor
    {
        private const string NsWsaa = "http://wsaa.view.sua.dvadac.desein.afip.gov";
        private const string NsWsfe = "http://ar.gov.afip.dif.FEV1/";
        private const string NsSoap = "http://schemas.xmlsoap.org/soap/envelope/";

        private readonly HttpListener _listener = new HttpListener();
        private readonly HashSet<string> _tokens = new HashSet<string>();

        public Servidor(string prefijo)
        {
            _listener.Prefixes.Add(prefijo);
        }

        public static void Main(string[] args)
        {
            var servidor = new Servidor(args.Length > 0 ? args[0] : "http://127.0.0.1:8095/");
            servidor.Iniciar();
            Console.WriteLine("AFIP stand-in listening");
            System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite);
        }

        public void Iniciar()
        {
            _listener.Start();
            _listener.BeginGetContext(Atender, null);
        }

        public void Detener()
        {
            _listener.Close();
        }

        private void Atender(IAsyncResult ar)
        {
            HttpListenerContext ctx;
            try
            {
                ctx = _listener.EndGetContext(ar);
                _listener.BeginGetContext(Atender, null);
            }
            catch (ObjectDisposedException) { return; }
            catch (HttpListenerException) { return; }

            string respuesta;
            try
            {
                string cuerpo = new StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd();
                XElement body = XDocument.Parse(cuerpo).Root.Element(XName.Get("Body", NsSoap)).Elements().First();
                switch (body.Name.LocalName)
                {
                    case "loginCms": respuesta = LoginCms(body); break;
                    case "FECAESolicitar": respuesta = FECAESolicitar(body); break;
                    default: throw new InvalidOperationException("Operación desconocida: " + body.Name.LocalName);
                }
                ctx.Response.StatusCode = 200;
            }
            catch (Exception ex)
            {
                respuesta = "<soapenv:Fault><faultcode>soapenv:Server</faultcode><faultstring>" + SecurityElement.Escape(ex.Message) + "</faultstring></soapenv:Fault>";
                ctx.Response.StatusCode = 500;
            }
            byte[] bytes = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><soapenv:Envelope xmlns:soapenv=\"" + NsSoap + "\"><soapenv:Body>" + respuesta + "</soapenv:Body></soapenv:Envelope>");
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.ContentLength64 = bytes.Length;
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
            ctx.Response.Close();
        }

        // in0: the TRA (loginTicketRequest), base64. The answer is the loginTicketResponse as text.
        private string LoginCms(XElement body)
        {
            string in0 = body.Elements().First(e => e.Name.LocalName == "in0").Value;
            // Unlike WSAA, which takes in0 as a signed CMS message wrapping the TRA and checks its
            // signature, this stub reads in0 as the bare base64 XML of the TRA and checks no
            // signature.
            XElement tra = XDocument.Parse(Encoding.UTF8.GetString(Convert.FromBase64String(in0))).Root;
            string servicio = tra.Element("service").Value;
            XElement header = tra.Element("header");
            string uniqueId = header.Element("uniqueId").Value;
            string token = Convert.ToBase64String(Encoding.UTF8.GetBytes(servicio + ":" + uniqueId + ":" + Guid.NewGuid().ToString("N")));
            lock (_tokens) _tokens.Add(token);
            // The sign here is just the base64 of the uniqueId, not a signature as WSAA issues it.
            var ticket = new XElement("loginTicketResponse", new XAttribute("version", "1.0"),
                new XElement("header",
                    new XElement("source", "CN=wsaahomo, O=AFIP, C=AR"),
                    new XElement("destination", "stand-in"),
                    new XElement("uniqueId", uniqueId),
                    new XElement("generationTime", header.Element("generationTime").Value),
                    new XElement("expirationTime", header.Element("expirationTime").Value)),
                new XElement("credentials",
                    new XElement("token", token),
                    new XElement("sign", Convert.ToBase64String(Encoding.UTF8.GetBytes(uniqueId)))));
            return "<loginCmsResponse xmlns=\"" + NsWsaa + "\"><loginCmsReturn>" + SecurityElement.Escape(ticket.ToString()) + "</loginCmsReturn></loginCmsResponse>";
        }

        private string FECAESolicitar(XElement body)
        {
            XNamespace ns = NsWsfe;
            XElement auth = body.Element(ns + "Auth");
            string token = auth.Element(ns + "Token").Value;
            string cuit = auth.Element(ns + "Cuit").Value;
            XElement cab = body.Element(ns + "FeCAEReq").Element(ns + "FeCabReq");
            var resultado = new StringBuilder("<FECAESolicitarResponse xmlns=\"" + NsWsfe + "\"><FECAESolicitarResult>");
            bool valido;
            // Any token this stub has issued since it started passes, because the ticket's
            // expirationTime is never checked, whereas AFIP rejects expired tickets.
            lock (_tokens) valido = _tokens.Contains(token);
            if (!valido)
            {
                resultado.Append("<Errors><Err><Code>600</Code><Msg>ValidacionDeToken: No validaron las credenciales</Msg></Err></Errors>");
                return resultado.Append("</FECAESolicitarResult></FECAESolicitarResponse>").ToString();
            }
            string ptoVta = cab.Element(ns + "PtoVta").Value;
            string cbteTipo = cab.Element(ns + "CbteTipo").Value;
            resultado.Append("<FeDetResp>");
            foreach (XElement det in body.Element(ns + "FeCAEReq").Element(ns + "FeDetReq").Elements(ns + "FECAEDetRequest"))
            {
                string numero = det.Element(ns + "CbteDesde").Value;
                decimal total = Importe(det, ns + "ImpTotal"), neto = Importe(det, ns + "ImpNeto"), iva = Importe(det, ns + "ImpIVA");
                DateTime fecha = DateTime.ParseExact(det.Element(ns + "CbteFch").Value, "yyyyMMdd", null);
                resultado.Append("<FECAEDetResponse><CbteDesde>" + numero + "</CbteDesde><CbteHasta>" + numero + "</CbteHasta>");
                if (total != neto + iva)
                {
                    Rechazo(resultado, 10048, "El importe total debe ser igual a la suma del neto y el IVA.");
                }
                else if (cbteTipo == "1" && det.Element(ns + "DocTipo").Value != "80")
                {
                    Rechazo(resultado, 10013, "Para comprobantes clase A el documento del receptor debe ser CUIT (80).");
                }
                else
                {
                    // The CAE is computed here from the document's identity, while AFIP assigns
                    // it. This stub also never checks the number against the last authorized one,
                    // which AFIP requires to be the next.
                    resultado.Append("<Resultado>A</Resultado><CAE>" + Cae(cuit, ptoVta, cbteTipo, numero) + "</CAE><CAEFchVto>" + fecha.AddDays(10).ToString("yyyyMMdd") + "</CAEFchVto>");
                }
                resultado.Append("</FECAEDetResponse>");
            }
            return resultado.Append("</FeDetResp></FECAESolicitarResult></FECAESolicitarResponse>").ToString();
        }

        private static void Rechazo(StringBuilder resultado, int codigo, string mensaje)
        {
            resultado.Append("<Resultado>R</Resultado><Observaciones><Obs><Code>" + codigo + "</Code><Msg>" + mensaje + "</Msg></Obs></Observaciones>");
        }

        private static decimal Importe(XElement det, XName nombre)
        {
            return decimal.Parse(det.Element(nombre).Value, System.Globalization.CultureInfo.InvariantCulture);
        }

        // 14 digits from the document's identity: the same document always gets the same CAE.
        private static string Cae(string cuit, string ptoVta, string cbteTipo, string numero)
        {
            long h = 17;
            foreach (char c in cuit + "|" + ptoVta + "|" + cbteTipo + "|" + numero) h = (h * 31 + c) % 100000000000000L;
            return h.ToString("00000000000000");
        }
    }
}
