// Stand-in for the company's SMTP server, which can't be had here: a plain SMTP server on this machine (no TLS, no
// authentication) that the account screens' mail (parameters SERVIDORSMTP and PUERTOSMTP) reaches. Each message it
// takes is written as one .eml file (the envelope's sender and recipients, then the message as sent) in its folder.
// Usage: SmtpStandIn.exe <port> <folder>
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;

namespace SmtpStandIn
{
    public static class Programa
    {
        public static int Main(string[] args)
        {
            int puerto = args.Length > 0 ? int.Parse(args[0]) : 2525;
            string carpeta = args.Length > 1 ? args[1] : "correo";
            var servidor = new Servidor(puerto, carpeta);
            servidor.Iniciar();
            Console.WriteLine("smtp: escuchando en 127.0.0.1:" + puerto);
            while (true) servidor.AtenderUno();
        }
    }

    /// <summary>The server: one connection at a time, each message saved as a file.</summary>
    public sealed class Servidor : IDisposable
    {
        private readonly TcpListener _listener;
        private readonly string _carpeta;

        public Servidor(int puerto, string carpeta)
        {
            _carpeta = carpeta;
            _listener = new TcpListener(IPAddress.Loopback, puerto);
        }

        public void Iniciar()
        {
            Directory.CreateDirectory(_carpeta);
            _listener.Start();
        }

        /// <summary>Serves one connection; returns the files of the messages it took.</summary>
        public List<string> AtenderUno()
        {
            var archivos = new List<string>();
            using (TcpClient cliente = _listener.AcceptTcpClient())
            using (NetworkStream red = cliente.GetStream())
            using (var lector = new StreamReader(red, Encoding.ASCII))
            using (var escritor = new StreamWriter(red, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true })
            {
                escritor.WriteLine("220 localhost SMTP stand-in");
                string remitente = null;
                var destinatarios = new List<string>();
                string linea;
                while ((linea = lector.ReadLine()) != null)
                {
                    string orden = linea.Length >= 4 ? linea.Substring(0, 4).ToUpperInvariant() : linea.ToUpperInvariant();
                    if (orden == "EHLO") { escritor.WriteLine("250-localhost"); escritor.WriteLine("250 8BITMIME"); }
                    else if (orden == "HELO") escritor.WriteLine("250 localhost");
                    else if (orden == "MAIL") { remitente = linea.Substring(linea.IndexOf(':') + 1).Trim(); destinatarios.Clear(); escritor.WriteLine("250 OK"); }
                    else if (orden == "RCPT") { destinatarios.Add(linea.Substring(linea.IndexOf(':') + 1).Trim()); escritor.WriteLine("250 OK"); }
                    else if (orden == "DATA")
                    {
                        escritor.WriteLine("354 End data with <CR><LF>.<CR><LF>");
                        var mensaje = new StringBuilder();
                        mensaje.AppendLine("X-Remitente: " + remitente);
                        mensaje.AppendLine("X-Destinatarios: " + string.Join(", ", destinatarios));
                        while ((linea = lector.ReadLine()) != null && linea != ".")
                            mensaje.AppendLine(linea.StartsWith("..") ? linea.Substring(1) : linea);
                        string archivo = Path.Combine(_carpeta, DateTime.Now.ToString("yyyyMMddHHmmssfff") + "-" + Guid.NewGuid().ToString("N") + ".eml");
                        File.WriteAllText(archivo, mensaje.ToString());
                        archivos.Add(archivo);
                        escritor.WriteLine("250 OK");
                    }
                    else if (orden == "RSET" || orden == "NOOP") escritor.WriteLine("250 OK");
                    else if (orden == "QUIT") { escritor.WriteLine("221 Bye"); break; }
                    else escritor.WriteLine("502 Command not implemented");
                }
            }
            return archivos;
        }

        public void Dispose() => _listener.Stop();
    }
}
