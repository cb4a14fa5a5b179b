// Stand-in for the update web service (http://{ServidorWS}/Sinergia/WSActualizador.asmx, or the address in the
// program's ServidorActualizacion.sin), an outside server that can't be had here. A small SOAP 1.1 server listening on
// 127.0.0.1 that answers from a folder of published versions on this machine:
//     <folder>/<application>/<module>/<major.minor.build>/<files>
// It offers what Actualizador.exe asks through WSUpdater's client (WSUpdater.Actualizador): GetUpdateInfo(appName,
// moduleName, maj, min, bld) tells whether a version newer than maj.min.bld is published for the module and, when one
// is, gives its number, the address of its files (Url) and their names (dsUpgrades, table Archivos, column Nombre).
// The files are served by HTTP GET under /Versiones/. Any other operation answers a SOAP fault. The answer is written
// in the namespace of the request, as an .asmx service answers in its own.
//     mono WSActualizadorStandIn.exe <folder> <port>
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml;

namespace WSActualizadorStandIn
{
    public sealed class Servicio : IDisposable
    {
        private const string SoapNs = "http://schemas.xmlsoap.org/soap/envelope/";
        private const string Versiones = "/Versiones/";

        private readonly string carpeta;
        private readonly HttpListener listener = new HttpListener();

        public Servicio(string carpeta, int puerto)
        {
            this.carpeta = Path.GetFullPath(carpeta);
            listener.Prefixes.Add("http://127.0.0.1:" + puerto + "/");
        }

        public static int Main(string[] args)
        {
            if (args.Length != 2)
            {
                Console.Error.WriteLine("uso: mono WSActualizadorStandIn.exe <carpeta de versiones> <puerto>");
                return 2;
            }
            var servicio = new Servicio(args[0], int.Parse(args[1]));
            servicio.Iniciar();
            Console.WriteLine("Servicio de actualizaciones en http://127.0.0.1:" + args[1] + "/Sinergia/WSActualizador.asmx, versiones de " + servicio.carpeta);
            Thread.Sleep(Timeout.Infinite);
            return 0;
        }

        public void Iniciar()
        {
            listener.Start();
            new Thread(Atender) { IsBackground = true }.Start();
        }

        public void Dispose()
        {
            listener.Close();
        }

        private void Atender()
        {
            while (true)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); }
                catch (Exception) { return; }
                try
                {
                    if (ctx.Request.HttpMethod == "GET") EnviarArchivo(ctx);
                    else ResponderSoap(ctx);
                }
                catch (Exception ex)
                {
                    Console.Error.WriteLine(ex);
                    ctx.Response.StatusCode = 500;
                }
                finally
                {
                    ctx.Response.Close();
                }
            }
        }

        private void EnviarArchivo(HttpListenerContext ctx)
        {
            string ruta = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath);
            string archivo = ruta.StartsWith(Versiones) ? Path.Combine(carpeta, ruta.Substring(Versiones.Length)) : null;
            if (archivo == null || !File.Exists(archivo))
            {
                ctx.Response.StatusCode = 404;
                return;
            }
            byte[] datos = File.ReadAllBytes(archivo);
            ctx.Response.ContentType = "application/octet-stream";
            ctx.Response.OutputStream.Write(datos, 0, datos.Length);
        }

        private void ResponderSoap(HttpListenerContext ctx)
        {
            var sobre = new XmlDocument();
            sobre.Load(ctx.Request.InputStream);
            var ns = new XmlNamespaceManager(sobre.NameTable);
            ns.AddNamespace("soap", SoapNs);
            var pedido = (XmlElement)sobre.SelectSingleNode("/soap:Envelope/soap:Body/*", ns);
            Console.WriteLine(pedido.LocalName + " " + string.Join(" ", pedido.ChildNodes.Cast<XmlNode>().Select(n => n.InnerText)));

            ctx.Response.ContentType = "text/xml; charset=utf-8";
            using (XmlWriter w = XmlWriter.Create(ctx.Response.OutputStream, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            {
                w.WriteStartElement("soap", "Envelope", SoapNs);
                w.WriteStartElement("soap", "Body", SoapNs);
                if (pedido.LocalName == "GetUpdateInfo")
                {
                    var actual = new Version(Entero(pedido, "maj"), Entero(pedido, "min"), Entero(pedido, "bld"));
                    string direccion = ctx.Request.Url.GetLeftPart(UriPartial.Authority) + Versiones;
                    w.WriteStartElement("GetUpdateInfoResponse", pedido.NamespaceURI);
                    w.WriteStartElement("GetUpdateInfoResult", pedido.NamespaceURI);
                    EscribirUpdateInfo(w, pedido.NamespaceURI, Texto(pedido, "appName"), Texto(pedido, "moduleName"), actual, direccion);
                    w.WriteEndElement();
                    w.WriteEndElement();
                }
                else
                {
                    ctx.Response.StatusCode = 500;
                    w.WriteStartElement("soap", "Fault", SoapNs);
                    w.WriteElementString("faultcode", "soap:Client");
                    w.WriteElementString("faultstring", "El servicio de prueba no ofrece " + pedido.LocalName + ".");
                    w.WriteEndElement();
                }
                w.WriteEndElement();
                w.WriteEndElement();
            }
        }

        /// <summary>
        /// The children of an UpdateInfo: the newest version published for the module, and when it is newer than the
        /// caller's, IsAvailable, the address of its folder and the names of its files (relative, with "/").
        /// </summary>
        private void EscribirUpdateInfo(XmlWriter w, string ns, string app, string modulo, Version actual, string direccion)
        {
            string carpetaModulo = Path.Combine(carpeta, app, modulo);
            string ultima = !Directory.Exists(carpetaModulo) ? null : Directory.GetDirectories(carpetaModulo)
                .Select(Path.GetFileName).Where(n => Version.TryParse(n, out _)).OrderBy(n => new Version(n)).LastOrDefault();
            bool hayNueva = ultima != null && new Version(ultima) > actual;
            string carpetaVersion = hayNueva ? Path.Combine(carpetaModulo, ultima) : null;
            // In the order UpdateInfo declares its members.
            if (hayNueva)
            {
                w.WriteElementString("Url", ns, direccion + string.Join("/", new[] { app, modulo, ultima }.Select(Uri.EscapeDataString)) + "/");
            }
            w.WriteElementString("IsAvailable", ns, XmlConvert.ToString(hayNueva));
            if (ultima != null)
            {
                w.WriteElementString("NewVersion", ns, ultima);
            }
            if (hayNueva)
            {
                var ds = new DataSet("Upgrades");
                DataTable archivos = ds.Tables.Add("Archivos");
                archivos.Columns.Add("Nombre", typeof(string));
                foreach (string archivo in Directory.GetFiles(carpetaVersion, "*", SearchOption.AllDirectories))
                {
                    archivos.Rows.Add(archivo.Substring(carpetaVersion.Length + 1).Replace(Path.DirectorySeparatorChar, '/'));
                }
                // A DataSet goes as its schema followed by its rows as a diffgram, as XmlSerializer writes one.
                w.WriteStartElement("dsUpgrades", ns);
                ds.WriteXmlSchema(w);
                ds.WriteXml(w, XmlWriteMode.DiffGram);
                w.WriteEndElement();
            }
            if (ultima == null)
            {
                w.WriteElementString("ErrorMessage", ns, "No hay versiones publicadas de " + app + " " + modulo + ".");
            }
        }

        private static string Texto(XmlElement pedido, string nombre)
        {
            return pedido.ChildNodes.OfType<XmlElement>().First(e => e.LocalName == nombre).InnerText;
        }

        private static int Entero(XmlElement pedido, string nombre)
        {
            return XmlConvert.ToInt32(Texto(pedido, nombre));
        }
    }
}
